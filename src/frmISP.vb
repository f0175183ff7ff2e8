''' <summary>
''' Sends a firmware file to the decoder over RS232 with config's port settings: the command
''' frame 02 84 03 85, then the file's bytes; the decoder answers &amp;H7 when it has them.
''' </summary>
Public Class frmISP

    Private Sub cmdBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrowse.Click
        If CmDlgOpen.ShowDialog() = DialogResult.Cancel Then Exit Sub
        txtFile.Text = CmDlgOpen.FileName
        cmdProgram.Enabled = True
    End Sub

    Private Sub cmdProgram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdProgram.Click
        Dim TempByte() As Byte = {&H2, &H84, &H3, &H85}
        Dim image() As Byte = IO.File.ReadAllBytes(txtFile.Text)
        If Not OpenPort(SerialPort1) Then Exit Sub
        cmdProgram.Enabled = False
        SerialPort1.Write(TempByte, 0, TempByte.Length)
        SerialPort1.Write(image, 0, image.Length)
        ' The decoder answers once the data has paused for half a second.
        If Not WaitFor(Function() SerialPort1.BytesToRead > 0) Then
            MessageBox.Show("Time Out Error!", "ISP Message", MessageBoxButtons.OK)
        ElseIf SerialPort1.ReadByte() = &H7 Then
            MessageBox.Show("ISP OK!", "ISP Message", MessageBoxButtons.OK)
        Else
            MessageBox.Show("ISP Failed!", "ISP Message", MessageBoxButtons.OK)
        End If
        SerialPort1.Close()
        cmdProgram.Enabled = True
    End Sub
End Class
