Public Class frmTransmit

    Private Sub frmTransmit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        loadflag = 5
        MDIMain.mnuConfigTransmit.Checked = True
        MDIMain.mnuConfigDefault.Enabled = False
    End Sub

    Private Sub frmTransmit_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        loadflag = 0
        MDIMain.mnuConfigDefault.Enabled = True
        MDIMain.mnuConfigTransmit.Checked = False
    End Sub
End Class
