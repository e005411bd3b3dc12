''' <summary>
''' Starts the program with nothing done but checks: the main form is the first open form and
''' visible, save and backup are disabled, and the open item is enabled.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub StartShowsMainFormWithSaveAndBackupDisabled()
        Dim app As New App()
        app.Run(Sub(main)
                    Assert.Same(main, Application.OpenForms(0))
                    Assert.True(main.Visible)
                    Assert.False(main.Unnamed184bindt09imgToolStripMenuItem1.Enabled)
                    Assert.False(main.BackupToolStripMenuItem.Enabled)
                    Assert.True(main.Unnamed184bindt09imgToolStripMenuItem.Enabled)
                End Sub)
    End Sub
End Class
