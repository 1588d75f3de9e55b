Imports System.ComponentModel
Imports System.Data
Imports System.IO
Imports System.Linq
Imports System.Net
Imports System.Net.Security
Imports System.Security.Cryptography.X509Certificates
Imports System.Text
Imports System.Xml.Linq
Public Module KySoXMLHelper

    Public Function JsonToDB(_s As String) As DataTable
        Dim dt As New DataTable

        ' Each brace-delimited chunk becomes one row, so nested objects become rows of their
        ' own.
        Dim ss = _s.Split(New String() {"{", "}"}, StringSplitOptions.RemoveEmptyEntries)
        For Each s In ss
            ' Skips the "[", "," and "]" pieces that come from splitting an array like
            ' [{...},{...}].
            If s.Length < 2 Then Continue For
            Dim dr As DataRow = dt.NewRow()
            ' The row is added before it is filled, so a chunk with no pairs still gives an
            ' empty row.
            dt.Rows.Add(dr)
            ' Drops the first and last character, the outer quotes. Example: "a":"1","b":"2"
            ' leaves a":"1","b":"2 and splits into a, 1, b, 2. A last value written without
            ' quotes (a number, true, false or null) keeps its last character. Even indexes are
            ' keys and odd indexes are values. Braces or these quote sequences inside a value
            ' are split too.
            Dim s_val = s.Substring(1, s.Length - If(Char.IsLetterOrDigit(s.Last), 1, 2)).Split(New String() {""",""", """:""", """,", ",""", """:"}, StringSplitOptions.None)

            For i = 0 To s_val.Length - 1 Step 2
                ' With an odd count, the last key has no value and is dropped.
                If i >= s_val.Length - 1 Then
                    Exit For
                End If

                ' Columns are added on first sight, so earlier rows hold DBNull for them.
                If Not dt.Columns.Contains(s_val(i)) AndAlso s_val(i).ToString <> "" Then
                    dt.Columns.Add(s_val(i))
                End If

                dr(s_val(i)) = s_val(i + 1)

                ' Returns as soon as an issueDate pair is stored. Later pairs in that chunk
                ' and all later chunks are not read.
                If dt.Columns.Contains("issueDate") Then
                    Return dt
                End If
            Next
        Next

        Return dt
    End Function

End Module
Public Class WebService_KySo
    Public UrsName As String = ""
    Public Pass As String = ""
    Public m_Url As String

    Public Property Url As String
        Get
            Return m_Url
        End Get
        Set(value As String)
            m_Url = value
        End Set
    End Property

    Public m_MethodName As String

    Public Property MethodName As String
        Get
            Return m_MethodName
        End Get
        Set(value As String)
            m_MethodName = value
        End Set
    End Property

    Public data As String = ""
    Public ResultXML As XDocument
    Public ResultString As String

    Public Sub New()
    End Sub

    Public Sub New(_url As String, _methodName As String)
        Url = _url
        MethodName = _methodName
    End Sub

    Public Shared Function ValidateRemoteCertificate(sender As Object, certificate As X509Certificate, chain As X509Chain, sslPolicyErrors As Object) As Boolean

        Return CType(sslPolicyErrors, SslPolicyErrors) = SslPolicyErrors.None
    End Function

    Public Sub Invoke()
        ' Tạo request

        ' Khai báo các loại bảo mật không trùng lặp mới được gọi api
        ServicePointManager.Expect100Continue = True
        ' ServicePointManager settings are process-wide and apply to every later request in
        ' the program.
        ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12

        ' Kiểm tra chứng thư của máy chủ
        ServicePointManager.ServerCertificateValidationCallback = AddressOf ValidateRemoteCertificate

        ' Khai báo các thông tin cho request
        Dim request = DirectCast(HttpWebRequest.Create(Url & MethodName), HttpWebRequest)

        If Not String.IsNullOrEmpty(UrsName) AndAlso Not String.IsNullOrEmpty(Pass) Then
            Dim encoded As String = Convert.ToBase64String(Encoding.UTF8.GetBytes(UrsName & ":" & Pass))
            request.Headers.Add("Authorization", "Basic " & encoded)
        End If
        request.ContentType = "application/json; charset=UTF-8"


        If Not String.IsNullOrEmpty(data) Then
            request.Method = "POST"

            Dim byteData As Byte() = Encoding.UTF8.GetBytes(data)

            ' Errors while connecting or sending the body happen outside the Try and reach the
            ' caller.
            Using postStream As Stream = request.GetRequestStream()
                postStream.Write(byteData, 0, byteData.Count)
            End Using
        Else
            request.Method = WebRequestMethods.Http.Get
        End If

        Try

            Using reader As StreamReader = New StreamReader(request.GetResponse().GetResponseStream())
                Me.ResultString = reader.ReadToEnd()
            End Using
        Catch exception As Exception
            ' On failure ResultString holds the exception text instead of the reply.
            ResultString = exception.ToString()
        End Try
    End Sub

    Public Sub Invoke(_url As String, method As String)
        ' Tạo request

        ' Khai báo các loại bảo mật không trùng lặp mới được gọi api
        ServicePointManager.Expect100Continue = True
        ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12

        ' Kiểm tra chứng thư của máy chủ
        ServicePointManager.ServerCertificateValidationCallback = AddressOf ValidateRemoteCertificate

        ' Khai báo các thông tin cho request
        Dim request = DirectCast(HttpWebRequest.Create(_url), HttpWebRequest)

        If Not String.IsNullOrEmpty(UrsName) AndAlso Not String.IsNullOrEmpty(Pass) Then
            Dim encoded As String = Convert.ToBase64String(Encoding.UTF8.GetBytes(UrsName & ":" & Pass))
            request.Headers.Add("Authorization", "Basic " & encoded)
        End If
        request.ContentType = "application/json; charset=UTF-8"
        ' HttpWebRequest rejects a body on GET, so data must be empty when method is GET.
        request.Method = method

        If Not String.IsNullOrEmpty(data) Then

            Dim byteData As Byte() = Encoding.UTF8.GetBytes(data)

            Using postStream As Stream = request.GetRequestStream()
                postStream.Write(byteData, 0, byteData.Count)
            End Using
        End If

        Try

            Using reader As StreamReader = New StreamReader(request.GetResponse().GetResponseStream())
                Me.ResultString = reader.ReadToEnd()
            End Using
        Catch exception As Exception
            ResultString = exception.ToString()
        End Try
    End Sub

    Public Sub Invoke(_url As String, method As String, taxCode As String)
        ' Tạo request

        ' Khai báo các loại bảo mật không trùng lặp mới được gọi api
        ServicePointManager.Expect100Continue = True
        ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12

        ' Kiểm tra chứng thư của máy chủ
        ServicePointManager.ServerCertificateValidationCallback = AddressOf ValidateRemoteCertificate

        ' Khai báo các thông tin cho request
        Dim request = DirectCast(HttpWebRequest.Create(_url), HttpWebRequest)

        If Not String.IsNullOrEmpty(UrsName) AndAlso Not String.IsNullOrEmpty(Pass) Then
            ' Joins user, password and a 32-character lowercase GUID with colons. The Base64
            ' result is sent without a "Basic" prefix.
            Dim auth As String = UrsName & ":" & Pass & ":" & Guid.NewGuid().ToString("N").ToLower()
            Dim bytes As Byte() = Encoding.UTF8.GetBytes(auth)
            request.Headers.Add("Authentication", Convert.ToBase64String(bytes))
            ' TaxCode is sent only together with the credentials.
            request.Headers.Add("TaxCode", taxCode)
        End If
        request.ContentType = "application/json; charset=UTF-8"
        request.Method = method

        If Not String.IsNullOrEmpty(data) Then

            Dim byteData As Byte() = Encoding.UTF8.GetBytes(data)

            Using postStream As Stream = request.GetRequestStream()
                postStream.Write(byteData, 0, byteData.Count)
            End Using
        End If

        Try

            Using reader As StreamReader = New StreamReader(request.GetResponse().GetResponseStream())
                Me.ResultString = reader.ReadToEnd()
            End Using
        Catch exception As Exception
            ResultString = exception.ToString()
        End Try
    End Sub
End Class


Public Class JsonSurpport
    Public Function DatatableToJson(_dt As DataTable, _withBrackets As Boolean) As String
        Dim rs As String = ""
        ' When _withBrackets is False, several rows come out as objects joined by commas with no
        ' brackets.
        If _withBrackets Then
            rs = "["
        End If

        Dim i As Integer = 0
        For Each dr As DataRow In _dt.Rows
            If i <> 0 Then rs += ","
            i += 1
            rs += "{"
            Dim c As Boolean = False
            For Each col As DataColumn In _dt.Columns
                If c Then rs += ","

                rs += """" & col.ColumnName & """:"
                ' DateTime, String and Char columns are quoted. Dates use the current
                ' culture's ToString format.
                If col.DataType.Name.ToLower.Contains("date") OrElse col.DataType.Name.ToLower.Contains("string") OrElse col.DataType.Name.ToLower.Contains("char") Then
                    ' Backslash and double quote are escaped, and control characters become \u00XX.
                    rs += """" & Text.RegularExpressions.Regex.Replace(dr(col.ColumnName).ToString.Replace("\", "\\").Replace("""", "\"""), "[\x00-\x1F]", Function(m) "\u" & AscW(m.Value).ToString("x4")) & """"
                ElseIf IsDBNull(dr(col.ColumnName)) Then
                    rs += "null"
                Else
                    ' Numbers are written with a dot as the decimal mark whatever the culture,
                    ' and True/False as true/false.
                    rs += Convert.ToString(dr(col.ColumnName), Globalization.CultureInfo.InvariantCulture).ToLower.Replace("\", "\\").Replace("""", "\""")
                End If

                If Not c Then c = True
            Next
            rs += "}"
        Next

        If _withBrackets Then rs += "]"
        Return rs
    End Function

End Class

''' <summary>
''' Members take values 0 to 5 by position, and Description holds the display text.
''' </summary>
Public Enum NhaCungCapKySos
    <Description("USB Token")>
    USBToken
    <Description("EFY")>
    EFY
    <Description("VNPT (SmartCA TH)")>
    VNPT
    <Description("Viettel (MySign)")>
    Viettel
    <Description("Instrust CA (ICA)")>
    InstrustCA
    <Description("DreamSoft (ECA)")>
    DreamSoft
End Enum
