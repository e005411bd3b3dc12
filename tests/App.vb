<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the program as its start does, on a UI thread of its own (so with its own default form
''' instances), runs a test script once the main form is up, and answers the program's dialogs the
''' way a user would.
''' </summary>
Friend Class App
    ''' <summary>The file to answer the open dialog with; Nothing cancels it.</summary>
    Public OpenFile As String
    ''' <summary>What to do with a dialog of the program's own; by default it is closed.</summary>
    Public OnDialog As Action(Of Form) = Sub(f) f.Close()
    ''' <summary>The text of each message box and the title of each other dialog, in order.</summary>
    Public ReadOnly Shown As New List(Of String)

    Public Shared ReadOnly Folder As String = Application.StartupPath
    Public Shared ReadOnly Temp As String = Path.Combine(Folder, "temp")

    Private ReadOnly answering As New List(Of Form)
    Private failure As Exception

    Public Sub Run(ByVal script As Action(Of Global.Cinematic.Cinematic))
        For Each file As String In Directory.GetFiles(Temp)
            If Path.GetFileName(file) <> "zlibtool.exe" Then IO.File.Delete(file)
        Next
        Dim thread As New Threading.Thread(
            Sub()
                Dim program As New Global.Cinematic.My.MyApplication()
                Dim start As New Timer With {.Interval = 200}
                Dim watch As New Timer With {.Interval = 50}
                ' The script runs as a message of the main loop, the way a user's click does.
                AddHandler start.Tick, Sub()
                                           start.Stop()
                                           Dim main As Global.Cinematic.Cinematic = Global.Cinematic.My.MyProject.Forms.Cinematic
                                           main.BeginInvoke(New Action(Sub()
                                                                           Try
                                                                               script(main)
                                                                           Catch ex As Exception
                                                                               failure = ex
                                                                           End Try
                                                                           watch.Stop()
                                                                           If Application.OpenForms.Count > 0 Then
                                                                               Application.OpenForms(0).Close()
                                                                           Else
                                                                               EndLoop(program)
                                                                           End If
                                                                       End Sub))
                                       End Sub
                AddHandler watch.Tick, AddressOf Answer
                start.Start()
                watch.Start()
                Try
                    program.Run(New String() {})
                Catch ex As Exception
                    failure = ex
                End Try
            End Sub)
        thread.SetApartmentState(Threading.ApartmentState.STA)
        thread.Start()
        Assert.True(thread.Join(120000), "the program did not end")
        If failure IsNot Nothing Then Throw New Exception("the test failed on the UI thread", failure)
    End Sub

    ''' <summary>
    ''' Where the program has ended itself from within a dialog, driven from here Mono's dialog loop
    ''' may take the quit that Application.Exit posts (by hand the program ends): this posts it again,
    ''' through a window that is still there, so that the main loop ends too.
    ''' </summary>
    Private Shared Sub EndLoop(ByVal program As Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase)
        Dim context As ApplicationContext = GetType(Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase).GetField("context", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(program)
        context.MainForm = New Form()
        context.MainForm.Handle.ToString()
        context.ExitThread()
    End Sub

    ''' <summary>Answers the newest visible dialog, once, outside the timer's tick.</summary>
    Private Sub Answer(ByVal sender As Object, ByVal e As EventArgs)
        answering.RemoveAll(Function(f) f.IsDisposed OrElse Not f.Visible)
        Dim dialog As Form = Nothing
        For Each f As Form In Application.OpenForms
            If f.Visible AndAlso f.Modal Then dialog = f
        Next
        If dialog Is Nothing OrElse answering.Contains(dialog) Then Return
        answering.Add(dialog)
        dialog.BeginInvoke(New Action(Sub() Answer(dialog)))
    End Sub

    Private Sub Answer(ByVal dialog As Form)
        Try
            Select Case dialog.GetType().Name
                Case "MessageBoxForm"
                    Shown.Add(dialog.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(dialog))
                    Click(dialog, "OK")
                Case "DialogForm"
                    Shown.Add(dialog.Text)
                    If OpenFile Is Nothing Then
                        Click(dialog, "Cancel")
                    Else
                        Find(Of ComboBox)(dialog, Function(c) c.Text = "unnamed_184.bin").Text = OpenFile
                        Click(dialog, "Open")
                    End If
                Case Else
                    Shown.Add(dialog.Text)
                    OnDialog(dialog)
            End Select
        Catch ex As Exception
            failure = If(failure, ex)
            dialog.Close()
        End Try
    End Sub

    ''' <summary>Opens a built unnamed_184.bin through the menu, as a user does.</summary>
    Public Sub Open(ByVal main As Global.Cinematic.Cinematic)
        OpenFile = Data.Write(main)
        main.Unnamed184bindt09imgToolStripMenuItem.PerformClick()
    End Sub

    Public Shared Sub Click(ByVal form As Form, ByVal text As String)
        Find(Of Button)(form, Function(b) b.Text = text).PerformClick()
    End Sub

    Private Shared Function Find(Of T As Control)(ByVal form As Form, ByVal match As Func(Of T, Boolean)) As T
        Return form.Controls.OfType(Of T)().First(match)
    End Function

    ''' <summary>A mouse click on a row: the row is selected, then the list raises Click.</summary>
    Public Shared Sub ClickRow(ByVal list As ListView, ByVal row As Integer)
        list.Items(row).Selected = True
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(list, New Object() {EventArgs.Empty})
    End Sub
End Class
