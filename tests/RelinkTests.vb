''' <summary>
''' Tests the relink flow on a file built by Data. A test opens the file with App.Open and clicks a
''' row with App.ClickRow. The program then unpacks that row's two camera ranges into App.Temp and
''' shows its relink dialog, which App.OnDialog answers. A later click on the save menu item writes
''' the result back into the opened file. The checks cover the unpacked and relinked temp files, the
''' rows that are pinned or not linkable, the bytes saved, and a save that is refused for size.
''' </summary>
Public Class RelinkTests
    ''' <summary>
    ''' App.Run empties App.Temp (except zlibtool.exe) before each test, so any file read here was
    ''' made during that test.
    ''' </summary>
    Private Shared Function TempFile(ByVal name As String) As Byte()
        Return IO.File.ReadAllBytes(Path.Combine(App.Temp, name))
    End Function

    ''' <summary>In the relink dialog: chooses a stadium and accepts.</summary>
    Private Shared Function Accept(ByVal stadium As Integer) As Action(Of Form)
        ' The index is set before the click so that the chosen stadium is in place when accept
        ' runs; the action runs on the UI thread once App finds the dialog shown modally.
        Return Sub(dialog)
                   DirectCast(dialog, Global.Cinematic.relinkvb).ComboBoxStadiums.SelectedIndex = stadium
                   App.Click(dialog, "accept ...")
               End Sub
    End Function

    <Fact>
    Public Sub ClickOnARowUnpacksItsCameraRangesAndOpensTheRelinkDialog()
        Dim app As New App()
        Dim label As String = Nothing, chosen As String = Nothing
        app.OnDialog = Sub(dialog)
                           Dim relink As Global.Cinematic.relinkvb = dialog
                           label = relink.Label1.Text
                           chosen = relink.ComboBoxStadiums.Text
                           dialog.Close()
                       End Sub
        app.Run(Sub(main)
                    app.Open(main)
                    App.ClickRow(main.ListViewCinematicExibition, 5)
                    ' Data.Write packed Block(5, 1) at row 5's offset, so this shows that the
                    ' program inflated it and kept just bytes 144 to 1215, 1072 bytes.
                    Assert.Equal(Data.Range(Data.Block(5, 1)), TempFile("relink_camera1.bin"))
                    Assert.Equal(Data.Range(Data.Block(5, 2)), TempFile("relink_camera2.bin"))
                    Assert.Equal(main.ListViewCinematicExibition.Items(5).Text, label)
                End Sub)
        ' The dialog's values are captured in OnDialog and checked after Run, since the dialog is
        ' closed by then; row 5 opens with CAMP NOU preselected.
        Assert.Equal("CAMP NOU", chosen)
        Assert.Equal("Relink Cinematic", app.Shown.Last())
    End Sub

    <Theory>
    <InlineData(0, 27, "only linkable with Giuseppe Meazza Stadium", "only linkable with San Siro Stadium")>
    <InlineData(27, 0, "only linkable with San Siro Stadium", "only linkable with Giuseppe Meazza Stadium")>
    Public Sub SanSiroAndGiuseppeMeazzaArePinnedToEachOther(ByVal row As Integer, ByVal pinned As Integer, ByVal first As String, ByVal second As String)
        Dim app As New App()
        Dim chosen As Integer = -1, enabled As Boolean = True
        app.OnDialog = Sub(dialog)
                           Dim relink As Global.Cinematic.relinkvb = dialog
                           chosen = relink.ComboBoxStadiums.SelectedIndex
                           enabled = relink.ComboBoxStadiums.Enabled
                           dialog.Close()
                       End Sub
        app.Run(Sub(main)
                    app.Open(main)
                    App.ClickRow(main.ListViewCinematicExibition, row)
                End Sub)
        ' Two message boxes come between the open dialog and the relink dialog, naming the partner
        ' stadium in the InlineData order.
        Assert.Equal({"open unnamed_184.bin", first, second, "Relink Cinematic"}, app.Shown)
        ' The stadium list's index matches the row here: row 0 opens with index 27 selected and
        ' locked, and row 27 with index 0.
        Assert.Equal(pinned, chosen)
        Assert.False(enabled)
    End Sub

    <Fact>
    Public Sub BurgStadiumIsNotLinkable()
        Dim app As New App()
        app.Run(Sub(main)
                    app.Open(main)
                    App.ClickRow(main.ListViewCinematicExibition, 17)
                End Sub)
        ' Row 17 raises only a message box, and no relink dialog appears in Shown.
        Assert.Equal({"open unnamed_184.bin", "not linkable ..."}, app.Shown)
    End Sub

    <Fact>
    Public Sub AcceptTakesTheChosenStadiumsCameraRanges()
        Dim app As New App()
        app.OnDialog = Accept(9)
        app.Run(Sub(main)
                    app.Open(main)
                    App.ClickRow(main.ListViewCinematicExibition, 5)
                    ' After accepting, the temp ranges are stadium 9's, not row 5's, while the
                    ' list view is left disabled.
                    Assert.Equal(Data.Range(Data.Block(9, 1)), TempFile("relink_camera1.bin"))
                    Assert.Equal(Data.Range(Data.Block(9, 2)), TempFile("relink_camera2.bin"))
                    For Each name As String In {"_dummy.bin", "_dummy1.bin", "_dummy_relink_camera1.bin", "_dummy_relink_camera2.bin", "_relink_camera1.bin", "_relink_camera2.bin"}
                        Assert.False(IO.File.Exists(Path.Combine(App.Temp, name)), name)
                    Next
                    Assert.False(main.ListViewCinematicExibition.Enabled)
                End Sub)
        Assert.Equal("Stadium relinked ..." & vbLf & "please save unnamed_184.bin", app.Shown.Last())
    End Sub

    <Fact>
    Public Sub CloseInTheRelinkDialogEndsTheApplication()
        Dim app As New App()
        ' The script still runs after this click, and OpenForms is already empty, so App ends the
        ' loop through EndLoop instead of closing a form.
        app.OnDialog = Sub(dialog) App.Click(dialog, "close ...")
        app.Run(Sub(main)
                    app.Open(main)
                    App.ClickRow(main.ListViewCinematicExibition, 5)
                    Assert.False(main.ListViewCinematicExibition.Enabled)
                    Assert.Empty(Application.OpenForms)
                End Sub)
        Assert.Equal("Please restart Tool ...", app.Shown.Last())
    End Sub

    ''' <summary>
    ''' The slot is how far the second block starts past the first: 240 normally, 224 for rows 0, 17
    ''' and 27, as Data.Write lays them out.
    ''' </summary>
    <Theory>
    <InlineData(5, 9, 240)>
    <InlineData(0, 27, 224)>
    Public Sub SaveWritesTheRelinkedBlocksBack(ByVal row As Integer, ByVal stadium As Integer, ByVal slot As Integer)
        Dim app As New App()
        app.OnDialog = Accept(stadium)
        app.Run(Sub(main)
                    app.Open(main)
                    Dim before() As Byte = IO.File.ReadAllBytes(app.OpenFile)
                    App.ClickRow(main.ListViewCinematicExibition, row)
                    main.Unnamed184bindt09imgToolStripMenuItem1.PerformClick()
                    Dim after() As Byte = IO.File.ReadAllBytes(app.OpenFile)
                    ' The entry spans 464 bytes either way: 240 + 224 for row 5, and 224 + 240 for
                    ' row 0.
                    Dim at As Integer = Data.Offset(main, row), entry(463) As Byte
                    For camera As Integer = 1 To 2
                        Dim expected() As Byte = Data.Block(row, camera)
                        ' The expected block keeps the row's own bytes outside 144 to 1215 and
                        ' takes the stadium's bytes inside that range.
                        Data.Range(Data.Block(stadium, camera)).CopyTo(expected, 144)
                        Assert.Equal(expected, Data.Inflate(after, at + (camera - 1) * slot))
                        ' Packed bytes can be compared directly because Data.Zlib packs with the
                        ' same header, DeflateStream and Adler-32 that zlibtool.exe uses.
                        Data.Zlib(expected).CopyTo(entry, (camera - 1) * slot)
                    Next
                    ' Each block fills its slot with zeros, also where it packs shorter than the old one.
                    Assert.Equal(entry, after.Skip(at).Take(464))
                    ' Everything outside the 464-byte entry must come through the save unchanged.
                    Assert.Equal(before.Take(at), after.Take(at))
                    Assert.Equal(before.Skip(at + 464), after.Skip(at + 464))
                    ' Only zlibtool.exe remains in App.Temp, so the save removed every temp file
                    ' it had made.
                    Assert.Equal({"zlibtool.exe"}, Directory.GetFiles(App.Temp).Select(Function(f) Path.GetFileName(f)))
                    Assert.False(main.Unnamed184bindt09imgToolStripMenuItem.Enabled)
                    Assert.False(main.Unnamed184bindt09imgToolStripMenuItem1.Enabled)
                End Sub)
        Assert.Equal("unnamed_184.bin saved ...", app.Shown.Last())
    End Sub

    <Fact>
    Public Sub SaveStopsWhenARelinkedBlockOutgrowsItsSlot()
        Dim app As New App()
        app.OnDialog = Accept(9)
        app.Run(Sub(main)
                    app.Open(main)
                    ' Row 5 keeps 100 mixed bytes before the range and stadium 9 brings 100 in it:
                    ' each packs into 224 bytes alone, the relinked second block does not.
                    Dim file() As Byte = IO.File.ReadAllBytes(app.OpenFile), random As New Random(1)
                    ' Row 5's bytes 0 to 99 lie before the relink range and are kept; stadium 9's
                    ' bytes 144 to 243 lie inside it and are brought over. Random(1) gives the
                    ' same bytes, and so the same packed lengths, on each run.
                    For Each n As Integer In {5, 9}
                        Dim block() As Byte = Data.Block(n, 2)
                        For i As Integer = If(n = 5, 0, 144) To If(n = 5, 99, 243)
                            block(i) = CByte(random.Next(256))
                        Next
                        Dim packed() As Byte = Data.Zlib(block)
                        Assert.InRange(packed.Length, 1, 224)
                        ' The old 224-byte second slot is zeroed first, so no bytes of the longer
                        ' original packing stay behind the new one.
                        Array.Clear(file, Data.Offset(main, n) + 240, 224)
                        packed.CopyTo(file, Data.Offset(main, n) + 240)
                    Next
                    IO.File.WriteAllBytes(app.OpenFile, file)
                    App.ClickRow(main.ListViewCinematicExibition, 5)
                    main.Unnamed184bindt09imgToolStripMenuItem1.PerformClick()
                    ' The refused save leaves the file exactly as this test wrote it, and the save
                    ' item is disabled.
                    Assert.Equal(file, IO.File.ReadAllBytes(app.OpenFile))
                    Assert.False(main.Unnamed184bindt09imgToolStripMenuItem1.Enabled)
                End Sub)
        Assert.Equal("camera data too long for its slot ..." & vbLf & "unnamed_184.bin not saved", app.Shown.Last())
    End Sub
End Class
