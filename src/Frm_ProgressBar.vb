''' <summary>
''' On load, resizes the progress bar to the form's full size.
''' </summary>
Public Class Frm_ProgressBar

    Private Sub Frm_ProgressBar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ProgressBar.Size = Me.Size
    End Sub
End Class
