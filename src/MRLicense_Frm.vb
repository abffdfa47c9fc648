''' <summary>
''' Writes each edit of the code box to the License file, for the caller's check after closing.
''' </summary>
Public Class MRLicense_Frm

    Private Sub t_code_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_code.TextChanged
        Save_Code(t_code.Text)
    End Sub

    Private Sub M_Ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_Ok.Click
        Me.Close()
    End Sub
End Class
