Public Class cfg6

    ''' <summary>Beep on good read: the index is bit 0 of byte &amp;H15 (0 Disable, 1 Enable).</summary>
    Private optCfg61() As RadioButton
    ''' <summary>Beeper tone: the index is the value of bits 1-2 of byte &amp;H15 (0 Low, 1 Middle, 2 High).</summary>
    Private optCfg62() As RadioButton

    ''' <summary>
    ''' Shows the fields that read returns (GetBit or GetDefaultBit); a button that changes writes
    ''' its field back through CheckedChanged.
    ''' </summary>
    Private Sub ShowBeeper(ByVal read As Func(Of Integer, Integer, Byte))
        optCfg61(read(&H15, &H1)).Checked = True
        optCfg62(read(&H15, &H6) \ &H2).Checked = True
    End Sub

    Private Sub optCfg61_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optCfg61_0.CheckedChanged, optCfg61_1.CheckedChanged
        Dim i As Integer
        If optCfg61 Is Nothing Then Exit Sub
        For i = 0 To optCfg61.Length - 1
            If optCfg61(i).Checked Then
                SetBit(&H15, &H1, i)
                Exit For
            End If
        Next
    End Sub

    Private Sub optCfg62_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optCfg62_0.CheckedChanged, optCfg62_1.CheckedChanged, optCfg62_2.CheckedChanged
        Dim i As Integer
        If optCfg62 Is Nothing Then Exit Sub
        For i = 0 To optCfg62.Length - 1
            If optCfg62(i).Checked Then
                SetBit(&H15, &H6, i * &H2)
                Exit For
            End If
        Next
    End Sub

    Private Sub cmdDefault61_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDefault61.Click
        ShowBeeper(AddressOf GetDefaultBit)
    End Sub

    Private Sub cfg6_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        loadflag = 4
        MDIMain.mnuConfigMisc.Checked = True
        MDIMain.mnuConfigDefault.Enabled = False
        optCfg61 = New RadioButton() {optCfg61_0, optCfg61_1}
        optCfg62 = New RadioButton() {optCfg62_0, optCfg62_1, optCfg62_2}
        ShowBeeper(AddressOf GetBit)
    End Sub

    Private Sub cfg6_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        loadflag = 0
        MDIMain.mnuConfigDefault.Enabled = True
        MDIMain.mnuConfigMisc.Checked = False
    End Sub
End Class
