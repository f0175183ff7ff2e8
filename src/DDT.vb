''' <summary>
''' Shows what the reader sends. Keyboard mode: the box has the focus and takes what the reader
''' types. RS232 mode: the port from config is open while the dialog shows, and what arrives is
''' appended.
''' </summary>
Public Class DDT

    Private Sub DDT_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Visible Then
            Timer1.Enabled = False
            If SerialPort1.IsOpen Then SerialPort1.Close()
            Exit Sub
        End If
        TxtTest.Text = ""
        TxtTest.Focus()
        If TransmitMode <> TRANSMIT_MODE.RS232 Then Exit Sub
        If Not OpenPort(SerialPort1) Then Exit Sub
        Timer1.Enabled = True
    End Sub

    ''' <summary>Mono's SerialPort raises no DataReceived, so the timer takes what has arrived.</summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If SerialPort1.BytesToRead > 0 Then TxtTest.AppendText(SerialPort1.ReadExisting().Replace(vbCr, vbCrLf))
    End Sub

    Private Sub cmdClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear.Click
        TxtTest.Text = ""
        TxtTest.Focus()
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
End Class
