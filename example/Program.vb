' Shows the signing-settings dialog as the larger program that hosts this library would.
Module Program
    Sub Main()
        Dim frm As New XuatXML12.frmThietLapKySo12()
        frm.ShowDialog()
    End Sub
End Module
