Public Class magcfg6
    ''' <summary>
    ''' This stays True until InitializeComponent finishes, so the designer's states are not
    ''' written to config.
    ''' </summary>
    Dim IsInitializing As Boolean = True
    ''' <summary>Track 1 to 3: the index is the bit in byte &amp;H1C.</summary>
    Dim chkTrack() As CheckBox
    ''' <summary>
    ''' String 0 is the preamble (bytes &amp;H20-&amp;H27), string 1 the postamble (&amp;H28-&amp;H2F):
    ''' up to 8 character codes with 0 after the last.
    ''' </summary>
    Dim txtStr() As TextBox

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        chkTrack = New CheckBox() {chkTrack1, chkTrack2, chkTrack3}
        txtStr = New TextBox() {txtPreamble, txtPostamble}
        IsInitializing = False
    End Sub

    Private Function GetString(ByVal Index As Integer) As String
        Dim i As Integer
        Dim s As String = ""
        For i = 0 To 7
            If config.gintCfg(&H20 + Index * 8 + i) = 0 Then Exit For
            s = s & Chr(config.gintCfg(&H20 + Index * 8 + i))
        Next i
        Return s
    End Function

    ''' <summary>
    ''' Puts string Index (0 preamble, 1 postamble) back to its default from Defaults, in the table
    ''' and in its box.
    ''' </summary>
    Public Sub SetstrDefault(ByVal Index As Integer)
        Dim i As Integer
        For i = 0 To 7
            config.gintCfg(&H20 + Index * 8 + i) = config.Defaults(&H20 + Index * 8 + i)
        Next i
        txtStr(Index).Text = GetString(Index)
    End Sub

    Private Sub chkTrack_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTrack1.CheckedChanged, chkTrack2.CheckedChanged, chkTrack3.CheckedChanged
        Dim i As Integer
        If IsInitializing Then Exit Sub
        i = Array.IndexOf(chkTrack, sender)
        If chkTrack(i).Checked Then
            config.SetBit(&H1CS, 1 << i, 1 << i)
        Else
            config.SetBit(&H1CS, 1 << i, 0)
        End If
    End Sub

    Private Sub cmdDefault61_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDefault61.Click
        Dim i As Integer
        For i = 0 To 2
            chkTrack(i).Checked = config.GetDefaultBit(&H1CS, 1 << i) <> 0
        Next i
        SetstrDefault(0)
        SetstrDefault(1)
    End Sub

    ''' <summary>
    ''' The boxes are written into the table here, so MDIMain's Save and Save As close this page
    ''' before they write the table.
    ''' </summary>
    Private Sub magcfg6_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dim Index, i As Integer
        For Index = 0 To 1
            For i = 0 To 7
                If i < txtStr(Index).TextLength Then
                    config.gintCfg(&H20 + Index * 8 + i) = Asc(txtStr(Index).Text(i))
                Else
                    config.gintCfg(&H20 + Index * 8 + i) = 0
                End If
            Next i
        Next Index
        config.loadflag = &H0
        MDIMain.mnuMagDefault.Enabled = True
        MDIMain.mnuMagMisc.Checked = False
    End Sub

    Private Sub magcfg6_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        config.loadflag = &H7
        MDIMain.mnuMagMisc.Checked = True
        MDIMain.mnuMagDefault.Enabled = False
        For i = 0 To 2
            chkTrack(i).Checked = config.GetBit(&H1CS, 1 << i) <> 0
        Next i
        txtPreamble.Text = GetString(0)
        txtPostamble.Text = GetString(1)
    End Sub
End Class
