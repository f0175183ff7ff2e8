#Region "Option 4 Class"

''' <summary>
''' Each radio group maps to a bit field in the parameter table. In every GetBit, GetDefaultBit and
''' SetBit call the first argument is the table offset (&amp;H10, &amp;H13 or &amp;H14) and the
''' second is the mask.
''' </summary>
Public Class CommParametersForm


#Region "Option 4 Baud rate setting Procedure"
    ''' <summary>
    ''' Selects the baud-rate radio button for an index from 0 to 3. Index n checks optCfg41A_n; any
    ''' other value throws instead of leaving the group unchanged.
    ''' </summary>
    Private Sub SetoptCfg41A(ByVal indexValue As Byte)
        Select Case indexValue
            Case 0
                optCfg41A_0.Checked = True
            Case 1
                optCfg41A_1.Checked = True
            Case 2
                optCfg41A_2.Checked = True
            Case 3
                optCfg41A_3.Checked = True
            Case Else
                ' Byte is unsigned, so only values above 3 reach this branch. The message is the
                ' only clue to which group failed.
                Throw New System.Exception("The index is out of range for baud rate setting.")
        End Select
    End Sub
#End Region

#Region "Option 4 Stop bits Setting Procedure"
    ''' <summary>
    ''' Two-way version of the same pattern, for the optCfg41B_0/_1 pair. Any index other than 0 or
    ''' 1 throws.
    ''' </summary>
    Private Sub SetoptCfg41B(ByVal indexValue As Byte)
        Select Case indexValue
            Case 0
                optCfg41B_0.Checked = True
            Case 1
                optCfg41B_1.Checked = True
            Case Else
                Throw New System.Exception("The index is out of range for stop bits setting.")
        End Select
    End Sub
#End Region

#Region "Option 4 Data bits Setting Procedure"
    ''' <summary>
    ''' Two-way selector for the optCfg41C pair. The 0/1 index matches the single-bit fields that
    ''' the handlers below write.
    ''' </summary>
    Private Sub SetoptCfg41C(ByVal indexValue As Byte)
        Select Case indexValue
            Case 0
                optCfg41C_0.Checked = True
            Case 1
                optCfg41C_1.Checked = True
            Case Else
                Throw New System.Exception("The index is out of range for data bits setting")
        End Select
    End Sub
#End Region

#Region "Option 4 Parity Setting Procedure"
    ''' <summary>
    ''' Five-way selector for the parity group. Index 4 is the last button, which the load and
    ''' default code reach from a raw field value of 7.
    ''' </summary>
    Private Sub SetoptCfg41D(ByVal indexValue As Byte)
        Select Case indexValue
            Case 0
                optCfg41D_0.Checked = True
            Case 1
                optCfg41D_1.Checked = True
            Case 2
                optCfg41D_2.Checked = True
            Case 3
                optCfg41D_3.Checked = True
            Case 4
                optCfg41D_4.Checked = True
            Case Else
                Throw New System.Exception("The index is out of range for parity setting")
        End Select
    End Sub
#End Region

#Region "Option 4 RTS/CTS Setting Procedure"
    ''' <summary>
    ''' Selects one of the two RTS/CTS buttons. Only 0 and 1 are accepted.
    ''' </summary>
    Private Sub SetoptRTSCTS(ByVal indexValue As Byte)
        Select Case indexValue
            Case 0
                optRTSCTS_0.Checked = True
            Case 1
                optRTSCTS_1.Checked = True
            Case Else
                Throw New System.Exception("The index is out of range for RTS/CTS setting")
        End Select
    End Sub
#End Region

#Region "Option 4 ACK/NAK Setting Procedure"
    ''' <summary>
    ''' Selects one of the two ACK/NAK buttons. Only 0 and 1 are accepted.
    ''' </summary>
    Private Sub SetoptACKNCK(ByVal indexValue As Byte)
        Select Case indexValue
            Case 0
                optACKNCK_0.Checked = True
            Case 1
                optACKNCK_1.Checked = True
            Case Else
                Throw New System.Exception("The index is out of range for ACK/NAK setting")
        End Select
    End Sub
#End Region

#Region "Option 4 XON/XOFF Setting Procedure"
    ''' <summary>
    ''' Selects one of the two XON/XOFF buttons. Only 0 and 1 are accepted.
    ''' </summary>
    Private Sub SetoptXONXOFF(ByVal indexValue As Byte)
        Select Case indexValue
            Case 0
                optXONXOFF_0.Checked = True
            Case 1
                optXONXOFF_1.Checked = True
            Case Else
                Throw New System.Exception("The index is out of range for XON/XOFF setting")
        End Select
    End Sub
#End Region

#Region "Command Button 4 Set Default Click Event Procedure"
    ''' <summary>
    ''' Restores the first panel's groups from the default table rather than the current one. Each
    ''' line masks a field and divides by the mask's lowest bit to shift it down to a button index.
    ''' Every Checked assignment that changes a button raises that group's CheckedChanged handler,
    ''' which copies the value into the current table through SetBit.
    ''' </summary>
    Private Sub cmdDefault41_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDefault41.Click
        Dim controlIndex As Byte

        '----- RS232 Mode baud rate setting -----
        ' Baud rate sits in bits 2-3 of offset &H10. Dividing by &H4 gives an index of 0 to 3, so
        ' &H8 gives 2 (9600).
        controlIndex = GetDefaultBit(&H10, &HC) \ &H4    'b.2 b.3
        ' controlIndex indexes the group collection directly. A field value with no matching
        ' button would fail on the indexer here.
        optCfg41A(controlIndex).Checked = True
        '----- RS232 Mode data bits setting -----
        controlIndex = GetDefaultBit(&H13, &H8) \ &H8    'b.3
        ' A single-bit mask divided by itself gives 0 or 1. Here a default of &H8 selects button 1
        ' and 0 selects button 0.
        optCfg41B(controlIndex).Checked = True

        '----- RS232 Mode stop bits setting -----
        controlIndex = GetDefaultBit(&H13, &H80) \ &H80    'b.7
        optCfg41C(controlIndex).Checked = True

        '----- RS232 Mode parity bit setting -----
        controlIndex = GetDefaultBit(&H13, &H70) \ &H10    'b.4 b.5 b.6
        If controlIndex = 7 Then controlIndex = 4
        optCfg41D(controlIndex).Checked = True

        '----- RS232 Mode RTS/CTS setting -----
        controlIndex = GetDefaultBit(&H14, &H8) \ &H8    'b.3
        ' Same single-bit shift as above, applied to bit 3 of offset &H14.
        optRTSCTS(controlIndex).Checked = True

        '----- RS232 Mode ACK/NAK setting -----
        controlIndex = GetDefaultBit(&H14, &H10) \ &H10    'b.4
        optACKNCK(controlIndex).Checked = True

        '----- RS232 Mode XON/XOFF setting -----
        controlIndex = GetDefaultBit(&H14, &H20) \ &H20    'b.5
        optXONXOFF(controlIndex).Checked = True

    End Sub
#End Region

#Region "Command Button 4 Set Default Click Event Procedure"
    ''' <summary>
    ''' Restores the second panel's four groups from the default table. Like the first panel, each
    ''' assignment triggers a handler that writes the value back into the current table.
    ''' </summary>
    Private Sub cmdDefault42_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDefault42.Click
        '----- Keybard Wedge Mode terminal select setting -----
        Dim controlIndex As Byte
        ' The mask starts at bit 0, so no division is needed. The masked value 0 to 3 is already
        ' the button index.
        controlIndex = GetDefaultBit(&H10, &H3)    'b.0 b.1

        optCfg42A(controlIndex).Checked = True

        '----- Keybard Wedge Mode UPPER/lower case setting -----
        controlIndex = GetDefaultBit(&H13, &H4) \ &H4    'b.2

        optCfg42B(controlIndex).Checked = True

        '----- Keybard Wedge Mode Send Characters by ALT Method -----
        controlIndex = GetDefaultBit(&H14, &H40) \ &H40    'b.6

        ' Bit 6 default: &H40 \ &H40 = 1 selects the second button, and 0 selects the first.
        optCfg42C(controlIndex).Checked = True

        '----- Keybard Wedge Mode Select Numerical Pad -----
        controlIndex = GetDefaultBit(&H14, &H80) \ &H80    'b.7

        optCfg42D(controlIndex).Checked = True

    End Sub
#End Region

#Region "Command Button 4 Set Default Click Event Procedure"
    ''' <summary>
    ''' Restores the third panel's terminator and time-out groups from the default table.
    ''' </summary>
    Private Sub cmdDefault43_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDefault43.Click
        '----- Output Characters Select terminator -----
        Dim controlIndex As Byte
        ' Three low bits are used unshifted as the index. For example, a default of &H5 selects
        ' optCfg43A(5).
        controlIndex = GetDefaultBit(&H14, &H7)    'b.0-b.2

        optCfg43A(controlIndex).Checked = True

        '----- Output Characters Time-out Between Characters -----
        controlIndex = GetDefaultBit(&H13, &H2) \ &H2    'b1

        optCfg43B(controlIndex).Checked = True

    End Sub
#End Region

#Region "Form Load Procedure"
    ''' <summary>
    ''' Fills every group on all three panels from the current table using GetBit. The masks and
    ''' shifts are identical to the three default handlers, so a change to a field's layout must be
    ''' made in all of these places and in the matching CheckedChanged handler.
    ''' </summary>
    Private Sub CommParametersForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim controlIndex As Byte

        ' loadflag is 2 while this form is open; FormClosed puts it back to 0.
        loadflag = 2

        ' Marks the communication menu item as open and disables the default-settings menu item
        ' until the form closes.
        MDIMain.mnuConfigComm.Checked = True
        MDIMain.mnuConfigDefault.Enabled = False

        '----- RS232 Mode baud rate setting -----
        ' IsInitializing is already False here because the constructor clears it. Each Checked
        ' assignment that changes a button fires its handler, which writes back the value just
        ' read.
        controlIndex = GetBit(&H10, &HC) \ &H4    'b.2 b.3

        optCfg41A(controlIndex).Checked = True

        '----- RS232 Mode data bits setting -----
        controlIndex = GetBit(&H13, &H8) \ &H8    'b.3

        optCfg41B(controlIndex).Checked = True

        '----- RS232 Mode stop bits setting -----
        controlIndex = GetBit(&H13, &H80) \ &H80    'b.7

        optCfg41C(controlIndex).Checked = True

        '----- RS232 Mode parity bit setting -----
        controlIndex = GetBit(&H13, &H70) \ &H10    'b.4 b.5 b.6
        ' Same fold as in the default code: a stored 7 shows as button 4, and the parity handler
        ' maps button 4 back to 7.
        If controlIndex = 7 Then controlIndex = 4
        optCfg41D(controlIndex).Checked = True

        '----- RS232 Mode RTS/CTS setting -----
        controlIndex = GetBit(&H14, &H8) \ &H8    'b.3
        optRTSCTS(controlIndex).Checked = True

        '----- RS232 Mode ACK/NAK setting -----
        controlIndex = GetBit(&H14, &H10) \ &H10    'b.4
        optACKNCK(controlIndex).Checked = True

        '----- RS232 Mode XON/XOFF setting -----
        controlIndex = GetBit(&H14, &H20) \ &H20    'b.5
        optXONXOFF(controlIndex).Checked = True

        '----- Keybard Wedge Mode terminal select setting -----
        controlIndex = GetBit(&H10, &H3)    'b.0 b.1
        optCfg42A(controlIndex).Checked = True

        '----- Keybard Wedge Mode UPPER/lower case setting -----
        controlIndex = GetBit(&H13, &H4) \ &H4    'b.2
        optCfg42B(controlIndex).Checked = True

        '----- Keybard Wedge Mode Send Characters by ALT Method -----
        controlIndex = GetBit(&H14, &H40) \ &H40    'b.6
        optCfg42C(controlIndex).Checked = True

        '----- Keybard Wedge Mode Select Numerical Pad -----
        controlIndex = GetBit(&H14, &H80) \ &H80    'b.7
        optCfg42D(controlIndex).Checked = True

        '----- Output Characters Select terminator -----
        controlIndex = GetBit(&H14, &H7)    'b.0-b.2
        optCfg43A(controlIndex).Checked = True

        '----- Output Characters Time-out Between Characters -----
        controlIndex = GetBit(&H13, &H2) \ &H2    'b1
        optCfg43B(controlIndex).Checked = True
    End Sub
#End Region

#Region "Option 4 Form Close Event Procedure"
    ''' <summary>
    ''' Undoes the Load changes: clears loadflag and the menu check, and re-enables the
    ''' default-settings menu item.
    ''' </summary>
    Private Sub CommParametersForm_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed

        loadflag = 0

        MDIMain.mnuConfigComm.Checked = False
        MDIMain.mnuConfigDefault.Enabled = True
    End Sub
#End Region

#Region "Option 4 Pan 1 Procedure"

    ''' <summary>
    ''' Shared handler for both ACK/NAK buttons. It scans the group for whichever button is checked
    ''' rather than using sender, so the raised event writes the same value whichever button fires
    ''' it.
    ''' </summary>
    Private Sub optACKNCK_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optACKNCK_0.CheckedChanged, optACKNCK_1.CheckedChanged
        Dim i As Integer

        ' Skips writes while IsInitializing is True, so changes made during initialization do not
        ' reach the table.
        If IsInitializing = True Then
            Exit Sub
        End If
        For i = 0 To optACKNCK.Count - 1
            If optACKNCK(i).Checked = True Then
                ' Index times the mask's low bit rebuilds the field. For example, button 1 gives 1
                ' * &H10 = &H10 under mask &H10.
                SetBit(&H14, &H10, i * &H10)
                Exit For
            End If
        Next

    End Sub

    ''' <summary>
    ''' Writes the baud-rate choice back into bits 2-3 of offset &amp;H10.
    ''' </summary>
    Private Sub optCfg41A_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optCfg41A_0.CheckedChanged, optCfg41A_1.CheckedChanged, optCfg41A_2.CheckedChanged, optCfg41A_3.CheckedChanged
        Dim i As Integer

        If IsInitializing = True Then
            Exit Sub
        End If

        For i = 0 To optCfg41A.Count - 1
            If optCfg41A(i).Checked = True Then
                ' Inverse of the load-time division. For example, button 2 gives 2 * &H4 = &H8,
                ' which lies inside mask &HC.
                SetBit(&H10, &HC, i * &H4)
                Exit For
            End If
        Next


    End Sub

    ''' <summary>
    ''' Writes the optCfg41B choice into bit 3 of offset &amp;H13, the same bit the load code reads
    ''' for this group.
    ''' </summary>
    Private Sub optCfg41B_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optCfg41B_0.CheckedChanged, optCfg41B_1.CheckedChanged
        Dim i As Integer

        If IsInitializing = True Then
            Exit Sub
        End If

        For i = 0 To optCfg41B.Count - 1
            If optCfg41B(i).Checked = True Then
                SetBit(&H13, &H8, i * &H8)
                Exit For
            End If
        Next

    End Sub

    ''' <summary>
    ''' Writes the optCfg41C choice into bit 7 of offset &amp;H13. Button 1 gives &amp;H80.
    ''' </summary>
    Private Sub optCfg41C_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optCfg41C_0.CheckedChanged, optCfg41C_1.CheckedChanged
        Dim i As Integer

        If IsInitializing = True Then
            Exit Sub
        End If

        For i = 0 To optCfg41C.Count - 1
            If optCfg41C(i).Checked = True Then
                SetBit(&H13, &H80, i * &H80)
                Exit For
            End If
        Next

    End Sub

    ''' <summary>
    ''' Writes the parity choice into bits 4-6 of offset &amp;H13.
    ''' </summary>
    Private Sub optCfg41D_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optCfg41D_0.CheckedChanged, optCfg41D_1.CheckedChanged, optCfg41D_3.CheckedChanged, optCfg41D_4.CheckedChanged, optCfg41D_2.CheckedChanged
        Dim i As Integer

        If IsInitializing = True Then
            Exit Sub
        End If

        For i = 0 To optCfg41D.Count - 1
            If optCfg41D(i).Checked = True Then
                ' Reassigning the loop variable is harmless because Exit For follows. It turns
                ' button 4 into 7, so SetBit receives 7 * &H10 = &H70, the value that load and
                ' default code fold back to button 4.
                If i = 4 Then i = 7
                SetBit(&H13, &H70, i * &H10)
                Exit For
            End If
        Next

    End Sub

#End Region

#Region "Option 4 Pan 2 Procedure"

    ''' <summary>
    ''' Writes the terminal choice into bits 0-1 of offset &amp;H10. The index is passed unshifted
    ''' because the mask starts at bit 0.
    ''' </summary>
    Private Sub optCfg42A_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optCfg42A_0.CheckedChanged, optCfg42A_1.CheckedChanged, optCfg42A_2.CheckedChanged, optCfg42A_3.CheckedChanged
        Dim i As Integer

        If IsInitializing = True Then
            Exit Sub
        End If

        For i = 0 To optCfg42A.Count - 1
            If optCfg42A(i).Checked = True Then
                SetBit(&H10, &H3, i)
                Exit For
            End If
        Next


    End Sub

    ''' <summary>
    ''' Handles the TabCaseLowerOption and TabCaseUpperOption events but reads the checked state
    ''' from the optCfg42B collection. Button 1 writes &amp;H4 into bit 2 of offset &amp;H13.
    ''' </summary>
    Private Sub TabCaseUpperOption_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabCaseLowerOption.CheckedChanged, TabCaseUpperOption.CheckedChanged
        Dim i As Integer

        If IsInitializing = True Then
            Exit Sub
        End If

        For i = 0 To optCfg42B.Count - 1
            If optCfg42B(i).Checked = True Then
                SetBit(&H13, &H4, i * &H4)
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Writes bit 6 of offset &amp;H14. Button 1 gives 1 * &amp;H40 = &amp;H40.
    ''' </summary>
    Private Sub optCfg42C_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optCfg42C_0.CheckedChanged, optCfg42C_1.CheckedChanged
        Dim i As Integer

        If IsInitializing = True Then
            Exit Sub
        End If

        For i = 0 To optCfg42C.Count - 1
            If optCfg42C(i).Checked = True Then
                SetBit(&H14, &H40, i * &H40)
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Writes bit 7 of offset &amp;H14. Button 1 gives &amp;H80; button 0 clears the bit.
    ''' </summary>
    Private Sub optCfg42D_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optCfg42D_0.CheckedChanged, optCfg42D_1.CheckedChanged
        Dim i As Integer

        If IsInitializing = True Then
            Exit Sub
        End If

        For i = 0 To optCfg42D.Count - 1
            If optCfg42D(i).Checked = True Then
                SetBit(&H14, &H80, i * &H80)
                Exit For
            End If
        Next
    End Sub

#End Region

#Region "Option 4 Pan 3 Procedure"

    ''' <summary>
    ''' Seven buttons share this handler. The checked index 0 to 6 goes straight into the three-bit
    ''' field at bits 0-2 of offset &amp;H14.
    ''' </summary>
    Private Sub optCfg43A_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optCfg43A_0.CheckedChanged, optCfg43A_1.CheckedChanged, optCfg43A_2.CheckedChanged, optCfg43A_3.CheckedChanged, optCfg43A_4.CheckedChanged, optCfg43A_5.CheckedChanged, optCfg43A_6.CheckedChanged
        Dim i As Integer

        If IsInitializing = True Then Exit Sub

        For i = 0 To optCfg43A.Count - 1
            If optCfg43A(i).Checked = True Then
                SetBit(&H14, &H7, i)
                Exit For
            End If
        Next

    End Sub

    ''' <summary>
    ''' Writes bit 1 of offset &amp;H13. Button 1 gives &amp;H2 and button 0 gives 0.
    ''' </summary>
    Private Sub optCfg43B_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optCfg43B_0.CheckedChanged, optCfg43B_1.CheckedChanged
        Dim i As Integer

        If IsInitializing = True Then Exit Sub

        For i = 0 To optCfg43B.Count - 1
            If optCfg43B(i).Checked = True Then
                SetBit(&H13, &H2, i * &H2)
                Exit For
            End If
        Next
    End Sub


#End Region

#Region "Option 4 Pan 1 Flow Control Procedure"

    ''' <summary>
    ''' Writes the RTS/CTS choice into bit 3 of offset &amp;H14. This is the bit the load code reads
    ''' for optRTSCTS.
    ''' </summary>
    Private Sub optRTSCTS_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optRTSCTS_0.CheckedChanged, optRTSCTS_1.CheckedChanged
        Dim i As Integer

        If IsInitializing = True Then Exit Sub

        For i = 0 To optRTSCTS.Count - 1
            If optRTSCTS(i).Checked = True Then
                SetBit(&H14, &H8, i * &H8)
                Exit For
            End If
        Next

    End Sub

    ''' <summary>
    ''' Writes the XON/XOFF choice into bit 5 of offset &amp;H14. Button 1 gives 1 * &amp;H20 =
    ''' &amp;H20.
    ''' </summary>
    Private Sub optXONXOFF_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optXONXOFF_0.CheckedChanged, optXONXOFF_1.CheckedChanged
        Dim i As Integer

        If IsInitializing = True Then Exit Sub

        For i = 0 To optXONXOFF.Count - 1
            If optXONXOFF(i).Checked = True Then
                SetBit(&H14, &H20, i * &H20)
                Exit For
            End If
        Next

    End Sub

#End Region

End Class
#End Region
