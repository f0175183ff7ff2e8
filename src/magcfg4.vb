Public Class magcfg4
    ''' <summary>
    ''' This stays True until InitializeComponent finishes, so the designer's radio choices are
    ''' not written to config.
    ''' </summary>
    Dim IsInitializing As Boolean = True
    ''' <summary>Baud rate 2400/4800/9600/19200: the index is the value of bits 2-3 of byte &amp;H1B.</summary>
    Dim optCfg4_1() As RadioButton
    ''' <summary>Terminator CR/LF/CR+LF/None: the index is the value of bits 0-1 of byte &amp;H1B.</summary>
    Dim optCfg4_2() As RadioButton

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        optCfg4_1 = New RadioButton() {optCfg4_1_0, optCfg4_1_1, optCfg4_1_2, optCfg4_1_3}
        optCfg4_2 = New RadioButton() {optCfg4_2_0, optCfg4_2_1, optCfg4_2_2, optCfg4_2_3}
        IsInitializing = False
    End Sub

    Private Sub cmdDefault41_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDefault41.Click
        optCfg4_1(config.GetDefaultBit(&H1BS, &HC) \ &H4).Checked = True
        optCfg4_2(config.GetDefaultBit(&H1BS, &H3)).Checked = True
    End Sub

    Private Sub magcfg4_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        config.loadflag = &H0
        MDIMain.mnuMagDefault.Enabled = True
        MDIMain.mnuMagComm.Checked = False
    End Sub

    Private Sub magcfg4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        config.loadflag = &H6
        MDIMain.mnuMagComm.Checked = True
        MDIMain.mnuMagDefault.Enabled = False
        optCfg4_1(config.GetBit(&H1BS, &HC) \ &H4).Checked = True
        optCfg4_2(config.GetBit(&H1BS, &H3)).Checked = True
    End Sub

    ''' <summary>
    ''' Both the button losing the check and the one gaining it raise this; the loop writes the
    ''' checked one, so both calls write the same value.
    ''' </summary>
    Private Sub optCfg4_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optCfg4_1_0.CheckedChanged, optCfg4_1_1.CheckedChanged, optCfg4_1_2.CheckedChanged, optCfg4_1_3.CheckedChanged
        Dim i As Integer
        If IsInitializing Then Exit Sub
        For i = 0 To optCfg4_1.Length - 1
            If optCfg4_1(i).Checked Then
                config.SetBit(&H1BS, &HC, i * &H4)
                Exit For
            End If
        Next
    End Sub

    Private Sub optCfg4_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optCfg4_2_0.CheckedChanged, optCfg4_2_1.CheckedChanged, optCfg4_2_2.CheckedChanged, optCfg4_2_3.CheckedChanged
        Dim i As Integer
        If IsInitializing Then Exit Sub
        For i = 0 To optCfg4_2.Length - 1
            If optCfg4_2(i).Checked Then
                config.SetBit(&H1BS, &H3, i)
                Exit For
            End If
        Next
    End Sub
End Class
