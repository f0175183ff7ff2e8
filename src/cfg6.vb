Public Class cfg6

    Private Sub cfg6_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        loadflag = 4
        MDIMain.mnuConfigMisc.Checked = True
        MDIMain.mnuConfigDefault.Enabled = False
    End Sub

    Private Sub cfg6_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        loadflag = 0
        MDIMain.mnuConfigDefault.Enabled = True
        MDIMain.mnuConfigMisc.Checked = False
    End Sub
End Class
