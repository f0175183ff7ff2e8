Public Class cfg5

    Private Sub cfg5_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        loadflag = 3
        MDIMain.mnuConfigBar.Checked = True
        MDIMain.mnuConfigDefault.Enabled = False
    End Sub

    Private Sub cfg5_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        loadflag = 0
        MDIMain.mnuConfigDefault.Enabled = True
        MDIMain.mnuConfigBar.Checked = False
    End Sub
End Class
