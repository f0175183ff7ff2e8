Public Class magcfg6

    Private Sub magcfg6_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        loadflag = 7
        MDIMain.mnuMagMisc.Checked = True
        MDIMain.mnuMagDefault.Enabled = False
    End Sub

    Private Sub magcfg6_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        loadflag = 0
        MDIMain.mnuMagDefault.Enabled = True
        MDIMain.mnuMagMisc.Checked = False
    End Sub

    ''' <summary>
    ''' Puts string Index (0 preamble, 1 postamble) back to its default.
    ''' </summary>
    Public Sub SetstrDefault(ByVal Index As Integer)
    End Sub
End Class
