''' <summary>
''' A settings form for two config bytes (&amp;H19 and &amp;H1A) and four text fields. Load sets
''' config.loadflag to &amp;H8, updates the menu, and copies the stored values into the controls.
''' Each control's change handler writes its new value straight back to config once IsInitializing
''' is False. Closing the form clears loadflag and restores the menu. Load runs after New has
''' cleared IsInitializing, so the values Load assigns also go through those handlers.
''' </summary>
Public Class magcfg3
    ''' <summary>
    ''' This stays True until InitializeComponent finishes, so the designer's default radio choice
    ''' and placeholder texts are not written to config.
    ''' </summary>
    Dim IsInitializing As Boolean = True
    Dim optCFG3_1(0 To 3) As RadioButton

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        ' From here on, every control change, including the assignments made in Load, is written
        ' back to config.
        IsInitializing = False
    End Sub

    Private Sub ChkMSRMem_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkMSRMem.CheckedChanged
        If Not IsInitializing Then
            If ChkMSRMem.CheckState = CheckState.Checked Then
                ' Bit &H2 of byte &H19 is set to the mask value when checked and to 0 when
                ' unchecked.
                Call config.SetBit(&H19, &H2, &H2)
            Else
                Call config.SetBit(&H19, &H2, 0)
            End If
        End If
    End Sub

    Private Sub ChkNotebook_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkNotebook.CheckedChanged
        If Not IsInitializing Then
            If ChkNotebook.CheckState = CheckState.Checked Then
                Call config.SetBit(&H19, &H8, &H8)
            Else
                Call config.SetBit(&H19, &H8, 0)
            End If
        End If
    End Sub

    Private Sub cmdDefault31_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDefault31_2.Click
        Dim Idx As Byte
        ' The option is held in bits 7-6 of byte &H1A, and dividing by &H40 gives 0 to 3. For
        ' example, &H80 / &H40 = 2. A value of 3 has no radio button, so it is shown as option 1.
        Idx = config.GetDefaultBit(&H1A, &HC0) / &H40
        If Idx = 3 Then Idx = 1
        Call SetoptCfg3_1(Idx)
        ' Dividing the masked bit by itself gives 1 or 0, which map to CheckState.Checked and
        ' CheckState.Unchecked.
        ChkMSRMem.CheckState = config.GetDefaultBit(&H19, &H2) / &H2
        ChkNotebook.CheckState = config.GetDefaultBit(&H19, &H8) / &H8
    End Sub
    Private Sub magcfg3_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Setting loadflag back to 0 and re-enabling the defaults menu undo what Load set while
        ' this form was open.
        config.loadflag = &H0
        MDIMain.mnuMagDefault.Enabled = True
        MDIMain.mnuMagInterface.Checked = False
    End Sub

    Private Sub magcfg3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Idx As Byte
        config.loadflag = &H8
        MDIMain.mnuMagInterface.Checked = True
        MDIMain.mnuMagDefault.Enabled = False
        txtDeviceName.Text = config.DeviceName
        txtUserName.Text = config.UserName
        txtDate.Text = config.BuildingDate
        txtDescription.Text = config.Description
        ' Uses the same mapping as the defaults button, but reads the current bits rather than the
        ' default ones.
        Idx = config.GetBit(&H1A, &HC0) / &H40
        If Idx = 3 Then Idx = 1
        Call SetoptCfg3_1(Idx)
        ChkMSRMem.CheckState = config.GetBit(&H19, &H2) / &H2
        ChkNotebook.CheckState = config.GetBit(&H19, &H8) / &H8
    End Sub


    ''' <summary>
    ''' Any index other than 0, 1 or 2 leaves the radio buttons as they are.
    ''' </summary>
    Private Sub SetoptCfg3_1(ByVal idx As Byte)
        Select Case idx
            Case 0
                optCFG3_1_0.Checked = True
            Case 1
                optCFG3_1_1.Checked = True
            Case 2
                optCFG3_1_2.Checked = True
        End Select
    End Sub
    Private Sub optCFG3_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optCFG3_1_1.CheckedChanged, optCFG3_1_2.CheckedChanged, optCFG3_1_0.CheckedChanged
        If Not IsInitializing Then
            Dim rb As RadioButton = CType(sender, RadioButton)
            ' The sender is matched by control name. Options 0, 1 and 2 write 0, &H40 and &H80
            ' into bits 7-6 of byte &H1A.
            Select Case rb.Name
                Case optCFG3_1_0.Name
                    Call config.SetBit(&H1A, &HC0, 0)
                Case optCFG3_1_1.Name
                    Call config.SetBit(&H1A, &HC0, &H40)
                Case optCFG3_1_2.Name
                    Call config.SetBit(&H1A, &HC0, &H80)
            End Select
        End If
    End Sub

    Private Sub txtDate_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDate.TextChanged
        If Not IsInitializing Then
            ' Each text edit, down to a single keystroke, is copied into config as it happens.
            config.BuildingDate = txtDate.Text
        End If
    End Sub

    Private Sub txtDescription_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDescription.TextChanged
        If Not IsInitializing Then config.Description = txtDescription.Text
    End Sub

    Private Sub txtDeviceName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDeviceName.TextChanged
        If Not IsInitializing Then config.DeviceName = txtDeviceName.Text
    End Sub

    Private Sub txtUserName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtUserName.TextChanged
        If Not IsInitializing Then config.UserName = txtUserName.Text
    End Sub
End Class
