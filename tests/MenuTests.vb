''' <summary>
''' Tests the main form's menu items, each on a fresh UI thread started by App.Run. The backup test
''' first opens a file built by Data through App.Open. It then checks that the backup copy under
''' App.Folder matches that file byte for byte, and that the last message box announces it. The
''' other tests check the readme dialog's text, that the status label's click leaves the main form
''' up, and that the close item empties the open forms.
''' </summary>
Public Class MenuTests
    <Fact>
    Public Sub BackupCopiesTheLoadedFile()
        Dim app As New App()
        app.Run(Sub(main)
                    app.Open(main)
                    main.Unnamed184binToolStripMenuItem.PerformClick()
                    ' The backup lands in a "backup" folder under the program's start-up path, not
                    ' beside the file that was opened.
                    Assert.Equal(IO.File.ReadAllBytes(app.OpenFile), IO.File.ReadAllBytes(Path.Combine(App.Folder, "backup", "unnamed_184.bin")))
                    Assert.StartsWith("unnamed_184.bin Backup generated ...", app.Shown.Last())
                End Sub)
    End Sub

    <Fact>
    Public Sub ReadmeShowsHowTheToolIsUsed()
        Dim app As New App()
        Dim text As String = Nothing
        app.OnDialog = Sub(dialog)
                           text = DirectCast(dialog, Global.Cinematic.readme).TextBoxReadme.Text
                           dialog.Close()
                       End Sub
        app.Run(Sub(main) main.ReadmeToolStripMenuItem.PerformClick())
        ' Shown holds the readme dialog's title alone, so no message box came up before or after
        ' it.
        Assert.Equal({"Readme"}, app.Shown)
        Assert.Contains("unnamed_184.bin", text)
    End Sub

    <Fact>
    Public Sub SiteLinkLeavesTheProgramOpen()
        Dim app As New App()
        app.Run(Sub(main)
                    main.ToolStripStatusLabel2.PerformClick()
                    Assert.Same(main, Application.OpenForms(0))
                    Assert.True(main.Visible)
                End Sub)
    End Sub

    <Fact>
    Public Sub CloseEndsTheApplication()
        Dim app As New App()
        app.Run(Sub(main)
                    main.CloseToolStripMenuItem.PerformClick()
                    Assert.Empty(Application.OpenForms)
                End Sub)
    End Sub
End Class
