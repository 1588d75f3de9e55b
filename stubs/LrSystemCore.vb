' Stand-in for the maker's LrSystemCore library, which no registry serves: the settings store
' ModRegedit, kept here in an XML file beside the program, and ExEnum's enum-to-table helper.
Imports System.ComponentModel
Imports System.IO
Imports System.Text.RegularExpressions

Namespace LrSystemCore

    Public Module ModRegedit
        Private ReadOnly sFile As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Regedit.xml")

        Private Function LoadTable() As DataTable
            Dim tb As New DataTable("Regedit")
            If File.Exists(sFile) Then
                tb.ReadXml(sFile)
            Else
                tb.Columns.Add("Section", GetType(String))
                tb.Columns.Add("Key", GetType(String))
                tb.Columns.Add("Value", GetType(Object))
            End If
            Return tb
        End Function

        ''' <summary>Rows whose condition follows "Where" in sWhere, e.g. "Where Section = 'tt12'".</summary>
        Public Function GetRegedit(sWhere As String) As DataTable
            Dim sFilter = Regex.Replace(sWhere, "^\s*where\s+", "", RegexOptions.IgnoreCase)
            Return New DataView(LoadTable(), sFilter, "", DataViewRowState.CurrentRows).ToTable()
        End Function

        ''' <summary>The value stored for key in tb, or oDefault where it is missing or holds none.</summary>
        Public Function GetRegedit(tb As DataTable, key As String, oDefault As Object) As Object
            For Each dr As DataRow In tb.Rows
                If dr("Key").ToString() = key AndAlso Not IsDBNull(dr("Value")) Then Return dr("Value")
            Next
            Return oDefault
        End Function

        ''' <summary>Adds or replaces the value of key under section and writes the file.</summary>
        Public Sub SetRegedit(section As String, key As String, value As Object)
            Dim tb = LoadTable()
            Dim drFound As DataRow = Nothing
            For Each dr As DataRow In tb.Rows
                If dr("Section").ToString() = section AndAlso dr("Key").ToString() = key Then drFound = dr
            Next
            If drFound Is Nothing Then
                drFound = tb.NewRow()
                drFound("Section") = section
                drFound("Key") = key
                tb.Rows.Add(drFound)
            End If
            drFound("Value") = If(value, DBNull.Value)
            tb.WriteXml(sFile, XmlWriteMode.WriteSchema)
        End Sub
    End Module

    Public Class ExEnum(Of T)
        ''' <summary>One row per member in order: intval (its Integer value) and description (its Description text).</summary>
        Public Shared Function ToDataTable() As DataTable
            Dim tb As New DataTable
            tb.Columns.Add("intval", GetType(Integer))
            tb.Columns.Add("description", GetType(String))
            For Each value In [Enum].GetValues(GetType(T))
                Dim attr = CType(Attribute.GetCustomAttribute(GetType(T).GetField(value.ToString()), GetType(DescriptionAttribute)), DescriptionAttribute)
                tb.Rows.Add(CInt(value), If(attr Is Nothing, value.ToString(), attr.Description))
            Next
            Return tb
        End Function
    End Class

End Namespace
