Public Class cfg5

    ''' <summary>
    ''' One box per bar code type; the index is its bit in byte &amp;H00 (Code 39 b0 to Code 93 b5).
    ''' </summary>
    Private chkCode() As CheckBox

    ''' <summary>
    ''' Shows the bits that read returns (GetBit for the stored values, GetDefaultBit for the
    ''' defaults); each box that changes writes its bit back through CheckedChanged.
    ''' </summary>
    Private Sub ShowCodes(ByVal read As Func(Of Integer, Integer, Byte))
        Dim i As Integer
        For i = 0 To chkCode.Length - 1
            chkCode(i).Checked = read(&H0, 1 << i) <> 0
        Next i
    End Sub

    Private Sub chkCode_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCode39.CheckedChanged, chkUPCEAN.CheckedChanged, chkCodabar.CheckedChanged, chkI2of5.CheckedChanged, chkCode128.CheckedChanged, chkCode93.CheckedChanged
        Dim i As Integer
        If chkCode Is Nothing Then Exit Sub
        i = Array.IndexOf(chkCode, sender)
        If chkCode(i).Checked Then
            SetBit(&H0, 1 << i, 1 << i)
        Else
            SetBit(&H0, 1 << i, 0)
        End If
    End Sub

    Private Sub cmdDefault51_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDefault51.Click
        ShowCodes(AddressOf GetDefaultBit)
    End Sub

    Private Sub cfg5_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        loadflag = 3
        MDIMain.mnuConfigBar.Checked = True
        MDIMain.mnuConfigDefault.Enabled = False
        chkCode = New CheckBox() {chkCode39, chkUPCEAN, chkCodabar, chkI2of5, chkCode128, chkCode93}
        ShowCodes(AddressOf GetBit)
    End Sub

    Private Sub cfg5_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        loadflag = 0
        MDIMain.mnuConfigDefault.Enabled = True
        MDIMain.mnuConfigBar.Checked = False
    End Sub
End Class
