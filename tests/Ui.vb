''' <summary>
''' Runs the tests on one thread with a message loop, as the program runs: the pages reach the
''' main window through its default instance, which belongs to the thread that made it. Modal
''' dialogs that a handler opens are answered from a queue, in order.
''' </summary>
Friend Module Ui
    Private Owner As Control
    Private WithEvents Ticker As Timer
    Private ReadOnly Replies As New Queue(Of String)

    ''' <summary>The text of each message box answered in the current Run.</summary>
    Public ReadOnly Messages As New List(Of String)

    Public ReadOnly Property Main As MDIMain
        Get
            Return KS64Util.My.MyProject.Forms.MDIMain
        End Get
    End Property

    ''' <summary>Runs work on the program's thread with the main window shown.</summary>
    Public Sub Run(ByVal work As Action)
        If Owner Is Nothing Then
            Dim ready As New Threading.ManualResetEvent(False)
            Dim t As New Threading.Thread(Sub()
                                              Owner = New Control()
                                              Owner.CreateControl()
                                              Ticker = New Timer With {.Interval = 100}
                                              ready.Set()
                                              Application.Run()
                                          End Sub)
            t.SetApartmentState(Threading.ApartmentState.STA)
            t.IsBackground = True
            t.Start()
            ready.WaitOne()
        End If
        Dim failure As Exception = Nothing
        Owner.Invoke(Sub()
                         Try
                             If Not Main.Visible Then Main.Show()
                             Replies.Clear()
                             Messages.Clear()
                             work()
                             If Replies.Count > 0 Then Throw New Exception("No dialog asked for: " & String.Join(", ", Replies))
                         Catch ex As Exception
                             failure = ex
                         Finally
                             Ticker.Enabled = False
                         End Try
                     End Sub)
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>
    ''' Queues the answers to the next dialogs: a button's text for a message box, a file's path
    ''' for a file dialog.
    ''' </summary>
    Public Sub Answer(ParamArray replies() As String)
        For Each r In replies
            Ui.Replies.Enqueue(r)
        Next
        Ticker.Enabled = True
    End Sub

    ''' <summary>Clicks a control as the user does (a check box has no PerformClick).</summary>
    Public Sub Click(ByVal c As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    Public Function TempFile(ByVal name As String) As String
        Directory.CreateDirectory(SerialLine.Folder)
        Dim p = Path.Combine(SerialLine.Folder, name)
        File.Delete(p)
        Return p
    End Function

    Private Sub Ticker_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Ticker.Tick
        Dim dialog = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Modal AndAlso f.Visible)
        If dialog Is Nothing OrElse Replies.Count = 0 Then Exit Sub
        Dim reply = Replies.Dequeue()
        Dim buttons = dialog.Controls.OfType(Of Button)()
        Dim text = dialog.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        If text IsNot Nothing Then
            Messages.Add(text.GetValue(dialog).ToString().Trim())
            buttons.First(Function(b) b.Text = reply).PerformClick()
        Else
            dialog.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = reply
            Dim chosen = If(buttons.FirstOrDefault(Function(b) b.Text = reply), buttons.First(Function(b) b.Text = "Open" OrElse b.Text = "Save"))
            chosen.PerformClick()
        End If
    End Sub
End Module
