Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.MR_CrossPuzzle.MRMain
        End Sub
    End Class
End Namespace
