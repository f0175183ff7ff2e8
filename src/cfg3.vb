''' <summary>
''' A form for editing interface configuration values. Three option buttons stand for the values 0,
''' 1 and 2 of the field read with GetBit(&amp;H16, &amp;H3), and ChkRead stands for
''' GetBit(&amp;H18, &amp;H1). On load, the controls are filled from these reads, and each click
''' writes its value back through SetBit. The four text boxes copy their text into the shared
''' DeviceName, UserName, BuildingDate and Description variables on every change. Load sets loadflag
''' to 1 and disables the default-config menu, and FormClosed undoes both.
''' </summary>
Public Class cfg3

    Private mintCurTab As Short
    Private mintCurFrame As Short
    ''' <summary>
    ''' This stays True until InitializeComponent finishes, so the designer's placeholder texts
    ''' are not written to config.
    ''' </summary>
    Dim IsInitializing As Boolean = True

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        IsInitializing = False
    End Sub

    ''' <summary>
    ''' Option indexes match the values the option Click handlers write. Any value other than 0, 1
    ''' or 2 leaves the current selection as it is: for example, 3, when both mask bits are set.
    ''' </summary>
    Private Sub setOptCfgCtrl(ByVal ctrlIndex As Byte)
        Select Case ctrlIndex
            Case 0
                optCFG3_1_0.Checked = True

            Case 1
                optCFG3_1_1.Checked = True

            Case 2
                optCFG3_1_2.Checked = True

        End Select

    End Sub
    ''' <summary>
    ''' Only exactly 1 checks the box; 0 or any other value clears it.
    ''' </summary>
    Private Sub SetChkReadCtrl(ByVal chkState As Byte)
        If chkState = &H1 Then
            ChkRead.Checked = True
        Else
            ChkRead.Checked = False
        End If

    End Sub

    ''' <summary>
    ''' Checked already holds the new state when Click fires, so the written bit follows the box.
    ''' </summary>
    Private Sub ChkRead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkRead.Click
        If ChkRead.Checked Then
            Call SetBit(&H18, &H1, &H1)
        Else
            Call SetBit(&H18, &H1, &H0)
        End If

    End Sub

    Private Sub cmdDefault31_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDefault31_2.Click
        Dim ctrlIndex As Byte

        ' This only shows the defaults in the controls; the handler itself calls no SetBit.
        ctrlIndex = GetDefaultBit(&H16, &H3)
        setOptCfgCtrl(ctrlIndex)

        ctrlIndex = GetDefaultBit(&H18, &H1)
        SetChkReadCtrl(ctrlIndex)

    End Sub

    Private Sub cfg3_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        loadflag = 0
        MDIMain.mnuConfigDefault.Enabled = True
        MDIMain.mnuConfigInterface.Checked = False
    End Sub

    Private Sub cfg3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ctrlIndex As Byte


        loadflag = 1
        MDIMain.mnuConfigInterface.Checked = True
        MDIMain.mnuConfigDefault.Enabled = False
        mintCurFrame = 0

        ' IsInitializing is already False here, so each assignment raises TextChanged, which
        ' stores the same value back.
        txtDeviceName.Text = DeviceName
        txtUserName.Text = UserName
        txtDate.Text = BuildingDate
        txtDescription.Text = Description

        ctrlIndex = GetBit(&H16, &H3)
        setOptCfgCtrl(ctrlIndex)

        ctrlIndex = GetBit(&H18, &H1)
        SetChkReadCtrl(ctrlIndex)


    End Sub

    Private Sub optCFG3_1_0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optCFG3_1_0.Click
        Call SetBit(&H16, &H3, &H0)

    End Sub

    Private Sub optCFG3_1_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optCFG3_1_1.Click
        Call SetBit(&H16, &H3, &H1)

    End Sub

    Private Sub optCFG3_1_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optCFG3_1_2.Click
        Call SetBit(&H16, &H3, &H2)


    End Sub


    Private Sub txtDate_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDate.TextChanged
        ' Runs on every keystroke, so the shared value always matches the box.
        If Not IsInitializing Then BuildingDate = txtDate.Text

    End Sub

    Private Sub txtDescription_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDescription.TextChanged
        If Not IsInitializing Then Description = txtDescription.Text
    End Sub


    Private Sub txtUserName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtUserName.TextChanged
        If Not IsInitializing Then UserName = txtUserName.Text
    End Sub

    Private Sub txtDeviceName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDeviceName.TextChanged
        If Not IsInitializing Then DeviceName = txtDeviceName.Text
    End Sub
End Class
