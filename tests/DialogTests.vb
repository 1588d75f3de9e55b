Imports System.IO
Imports CommonComponents
Imports XuatXML12

' The dialog tests share one settings file and one display, so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class DialogTests
    ''' <summary>Reaches the Protected SaveConfigs, as the Lưu button does without its message box.</summary>
    Private Class SavingDialog
        Inherits frmThietLapKySo12
        Public Sub Save()
            SaveConfigs()
        End Sub
    End Class

    ''' <summary>
    ''' xUnit builds a new instance for each test, so this runs before every test. Deleting the stub
    ''' settings store's Regedit.xml means each test starts with nothing saved. File.Delete does
    ''' nothing when the file is absent.
    ''' </summary>
    Public Sub New()
        File.Delete(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Regedit.xml"))
    End Sub

    ''' <summary>Shows frm as the example does and runs check once Load and Shown have run, then closes it.</summary>
    Private Shared Function Open(frm As frmThietLapKySo12, check As Action(Of frmThietLapKySo12)) As DialogResult
        ' An exception thrown inside the Shown handler would surface inside the modal message
        ' loop. It is held here instead and rethrown, wrapped, only after ShowDialog has returned.
        Dim failure As Exception = Nothing
        AddHandler frm.Shown, Sub()
                                  Try
                                      check(frm)
                                  Catch ex As Exception
                                      failure = ex
                                  End Try
                                  ' Close is called only while DialogResult is still None. A check
                                  ' that already ended the dialog by setting a result is left
                                  ' alone, and every other check still gets its dialog closed so
                                  ' ShowDialog returns.
                                  If frm.DialogResult = DialogResult.None Then frm.Close()
                              End Sub
        ' ShowDialog blocks here and pumps messages. Shown fires after Load, so the check sees the
        ' values the dialog loaded from the settings file.
        Dim result = frm.ShowDialog()
        If failure IsNot Nothing Then Throw New Exception("Check failed", failure)
        Return result
    End Function

    ''' <summary>
    ''' Passing True searches nested containers such as tab pages. Single throws when the name
    ''' matches no control or several, so a renamed control fails the test at this point.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(frm As Form, name As String) As T
        Return CType(frm.Controls.Find(name, True).Single(), T)
    End Function

    <Fact>
    Public Sub Opens_WithNothingSaved_ListingTheSixProvidersAndTabs()
        Open(New frmThietLapKySo12(), Sub(frm)
                                          Dim cbo = Find(Of ExTextComboBox)(frm, "cboNhaCungCap")
                                          ' GetItemText goes through the combo's display member.
                                          ' The test therefore compares the text the user sees, in
                                          ' list order, not the bound row objects.
                                          Dim texts = cbo.Items.Cast(Of Object).Select(Function(item) cbo.GetItemText(item)).ToArray()
                                          Assert.Equal({"USB Token", "EFY", "VNPT (SmartCA TH)", "Viettel (MySign)", "Instrust CA (ICA)", "DreamSoft (ECA)"}, texts)
                                          Assert.Equal(6, Find(Of FlatTabControl)(frm, "FlatTabControl1").TabPages.Count)
                                          Assert.Equal("", Find(Of TextBox)(frm, "txtSerialToken").Text)
                                      End Sub)
    End Sub

    <Fact>
    Public Sub SavedValues_ComeBackInANewDialog()
        Open(New SavingDialog(), Sub(frm)
                                     ' The value is given as an Integer so that it equals the
                                     ' combo's stored value. A boxed enum would not compare equal
                                     ' to it.
                                     Find(Of ExTextComboBox)(frm, "cboNhaCungCap").SelectedValue = CInt(NhaCungCapKySos.Viettel)
                                     Find(Of TextBox)(frm, "txtSerialToken").Text = "SERIAL-123"
                                     Find(Of TextBox)(frm, "txtECAPin").Text = "9999"
                                     ' Save runs inside the first dialog's check, so the values
                                     ' are written to the file before that dialog closes. The
                                     ' second dialog can then only get them by reading the file.
                                     DirectCast(frm, SavingDialog).Save()
                                 End Sub)
        Open(New frmThietLapKySo12(), Sub(frm)
                                          Dim cbo = Find(Of ExTextComboBox)(frm, "cboNhaCungCap")
                                          Assert.Equal(CInt(NhaCungCapKySos.Viettel), cbo.SelectedValue)
                                          Assert.Equal("Viettel (MySign)", cbo.Text)
                                          Assert.Equal("SERIAL-123", Find(Of TextBox)(frm, "txtSerialToken").Text)
                                          Assert.Equal("9999", Find(Of TextBox)(frm, "txtECAPin").Text)
                                          ' txtVNPTUrl was never filled in, so it must come back
                                          ' as an empty string.
                                          Assert.Equal("", Find(Of TextBox)(frm, "txtVNPTUrl").Text)
                                      End Sub)
    End Sub

    <Fact>
    Public Sub Thoat_ClosesTheDialog()
        Dim frm As New frmThietLapKySo12()
        Dim closing = False
        ' The handler is attached before Open so it also sees a close started by the button.
        AddHandler frm.FormClosing, Sub() closing = True
        Open(frm, Sub(f)
                      Find(Of Button)(f, "btnThoat").PerformClick()
                      ' This assert runs right after PerformClick on the same thread. It holds
                      ' only if the click raised FormClosing synchronously.
                      Assert.True(closing)
                  End Sub)
    End Sub
End Class
