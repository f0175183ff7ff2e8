Public Class magcfg4

    Private Sub magcfg4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        loadflag = 6
        MDIMain.mnuMagComm.Checked = True
        MDIMain.mnuMagDefault.Enabled = False
    End Sub

    Private Sub magcfg4_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        loadflag = 0
        MDIMain.mnuMagDefault.Enabled = True
        MDIMain.mnuMagComm.Checked = False
    End Sub
End Class
