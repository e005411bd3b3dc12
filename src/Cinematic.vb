Imports System.IO

Public Class Cinematic

    ''' <summary>
    ''' Shared, so every instance of the form sees one buffer. Each handler reassigns it before use,
    ''' and it holds in turn the whole opened file, the first expanded block or the first repacked
    ''' block.
    ''' </summary>
    Public Shared kompletniOF() As Byte
    ''' <summary>
    ''' Holds the second expanded block, read in ButtonEntpackenRelink; that handler is the only
    ''' user.
    ''' </summary>
    Public Shared kompletniOF1() As Byte
    ''' <summary>
    ''' Holds the second repacked block in the save handler, while kompletniOF holds the first.
    ''' </summary>
    Public Shared kompletniOF2() As Byte

    ''' <summary>
    ''' Bytes of relink_camera1.bin, read back during save and written over offset 144 of the first
    ''' expanded block. relink1 does the same for relink_camera2.bin and the second block.
    ''' </summary>
    Public Shared relink() As Byte
    Public Shared relink1() As Byte


    ''' <summary>
    ''' Runs as the last step of either unpack handler through PerformClick. It expects
    ''' dummy.bin.unzlib and dummy1.bin.unzlib in temp, copies each under a second name, and cuts
    ''' from each copy the region the save handler later writes back.
    ''' </summary>
    Private Sub ButtonEntpackenRelink_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonEntpackenRelink.Click

        ' Overwrite is True, so copies left from an earlier entry are replaced instead of raising
        ' an error.
        My.Computer.FileSystem.CopyFile(Application.StartupPath & "\temp\dummy.bin.unzlib", Application.StartupPath & "\temp\dummy_relink_camera1.bin", True)
        My.Computer.FileSystem.CopyFile(Application.StartupPath & "\temp\dummy1.bin.unzlib", Application.StartupPath & "\temp\dummy_relink_camera2.bin", True)

        kompletniOF = System.IO.File.ReadAllBytes(Application.StartupPath & "\temp\dummy_relink_camera1.bin")
        ' Ziel(1071) holds 1072 bytes, so bytes 144 to 1215 are taken. An expanded block shorter
        ' than 1216 bytes makes BlockCopy throw ArgumentException, and no relink file is written.
        Dim Ziel(1071) As Byte
        Buffer.BlockCopy(kompletniOF, 144, Ziel, 0, Ziel.Length)
        ' The save handler writes this file back at the same offset 144. As long as the file stays
        ' 1072 bytes, the region it replaces is the one cut here.
        System.IO.File.WriteAllBytes(Application.StartupPath & "\temp\relink_camera1.bin", Ziel)

        ' The same cut for the second expanded block, with the result going to relink_camera2.bin.
        kompletniOF1 = System.IO.File.ReadAllBytes(Application.StartupPath & "\temp\dummy_relink_camera2.bin")
        Dim Ziel1(1071) As Byte
        Buffer.BlockCopy(kompletniOF1, 144, Ziel1, 0, Ziel1.Length)
        System.IO.File.WriteAllBytes(Application.StartupPath & "\temp\relink_camera2.bin", Ziel1)
    End Sub

    ''' <summary>
    ''' Maps a row of the exhibition list view to the unpack variant its entry needs, then opens the
    ''' relink dialog. ListBoxOffsetsCinematics is kept at the same index as the row because the
    ''' unpack handlers read the offset from its text and the save handler reads its index.
    ''' </summary>
    Private Sub ListViewCinematicExibition_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewCinematicExibition.Click

        ' unnamed_184.bin Exibition cinematics

        relinkvb.Label1.Text = ListViewCinematicExibition.SelectedItems(0).Text

        ' Rows 0 and 27 use ButtonEntpacken224, whose first block is 224 bytes; the save handler
        ' tests for these same two indices to pick matching slot sizes. Every other linkable row
        ' uses the 240-byte variant.
        If ListViewCinematicExibition.Items(0).Selected = True Then

            ' Set before PerformClick so the unpack handler reads this entry's offset, and so the
            ' save handler later sees the same index.
            ListBoxOffsetsCinematics.SelectedIndex = 0
            ButtonEntpacken224.PerformClick()
            ' ShowDialog blocks until the dialog closes. By then the relink files for this entry
            ' have been written.
            relinkvb.ShowDialog()
        End If

        ' The tests are separate If blocks, not ElseIf, so each click runs every test up to
        ' Items(47). The list view therefore needs at least 48 rows, and if several rows are
        ' selected, each one is unpacked and shown in turn.
        If ListViewCinematicExibition.Items(1).Selected = True Then

            ListBoxOffsetsCinematics.SelectedIndex = 1
            ButtonEntpacken240.PerformClick()
            relinkvb.ShowDialog()
        End If

        If ListViewCinematicExibition.Items(2).Selected = True Then

            ListBoxOffsetsCinematics.SelectedIndex = 2
            ButtonEntpacken240.PerformClick()
            relinkvb.ShowDialog()
        End If

        If ListViewCinematicExibition.Items(3).Selected = True Then

            ListBoxOffsetsCinematics.SelectedIndex = 3
            ButtonEntpacken240.PerformClick()
            relinkvb.ShowDialog()
        End If

        If ListViewCinematicExibition.Items(4).Selected = True Then

            ListBoxOffsetsCinematics.SelectedIndex = 4
            ButtonEntpacken240.PerformClick()
            relinkvb.ShowDialog()
        End If

        If ListViewCinematicExibition.Items(5).Selected = True Then

            ListBoxOffsetsCinematics.SelectedIndex = 5
            ButtonEntpacken240.PerformClick()
            relinkvb.ShowDialog()
        End If

        If ListViewCinematicExibition.Items(6).Selected = True Then

            ListBoxOffsetsCinematics.SelectedIndex = 6
            ButtonEntpacken240.PerformClick()
            relinkvb.ShowDialog()
        End If

        If ListViewCinematicExibition.Items(7).Selected = True Then

            ListBoxOffsetsCinematics.SelectedIndex = 7
            ButtonEntpacken240.PerformClick()
            relinkvb.ShowDialog()
        End If

        If ListViewCinematicExibition.Items(8).Selected = True Then

            ListBoxOffsetsCinematics.SelectedIndex = 8
            ButtonEntpacken240.PerformClick()
            relinkvb.ShowDialog()
        End If

        If ListViewCinematicExibition.Items(9).Selected = True Then

            ListBoxOffsetsCinematics.SelectedIndex = 9
            ButtonEntpacken240.PerformClick()
            relinkvb.ShowDialog()
        End If

        If ListViewCinematicExibition.Items(10).Selected = True Then

            ListBoxOffsetsCinematics.SelectedIndex = 10
            ButtonEntpacken240.PerformClick()
            relinkvb.ShowDialog()
        End If

        If ListViewCinematicExibition.Items(11).Selected = True Then

            ListBoxOffsetsCinematics.SelectedIndex = 11
            ButtonEntpacken240.PerformClick()
            relinkvb.ShowDialog()
        End If

        If ListViewCinematicExibition.Items(12).Selected = True Then

            ListBoxOffsetsCinematics.SelectedIndex = 12
            ButtonEntpacken240.PerformClick()
            relinkvb.ShowDialog()
        End If

        If ListViewCinematicExibition.Items(13).Selected = True Then

            ListBoxOffsetsCinematics.SelectedIndex = 13
            ButtonEntpacken240.PerformClick()
            relinkvb.ShowDialog()
        End If

        If ListViewCinematicExibition.Items(14).Selected = True Then

            ListBoxOffsetsCinematics.SelectedIndex = 14
            ButtonEntpacken240.PerformClick()
            relinkvb.ShowDialog()
        End If

        If ListViewCinematicExibition.Items(15).Selected = True Then

            ListBoxOffsetsCinematics.SelectedIndex = 15
            ButtonEntpacken240.PerformClick()
            relinkvb.ShowDialog()
        End If

        If ListViewCinematicExibition.Items(16).Selected = True Then

            ListBoxOffsetsCinematics.SelectedIndex = 16
            ButtonEntpacken240.PerformClick()
            relinkvb.ShowDialog()
        End If

        If ListViewCinematicExibition.Items(17).Selected = True Then

            ' Row 17 only moves the offset selection and shows a message. Nothing is unpacked and
            ' no dialog opens, so any temp files from an earlier entry stay as they were.
            ListBoxOffsetsCinematics.SelectedIndex = 17
            MsgBox("not linkable ...")
        End If

        If ListViewCinematicExibition.Items(18).Selected = True Then

            ListBoxOffsetsCinematics.SelectedIndex = 18
            ButtonEntpacken240.PerformClick()
            relinkvb.ShowDialog()
        End If

        If ListViewCinematicExibition.Items(19).Selected = True Then

            ListBoxOffsetsCinematics.SelectedIndex = 19
            ButtonEntpacken240.PerformClick()
            relinkvb.ShowDialog()
        End If

        If ListViewCinematicExibition.Items(20).Selected = True Then

            ListBoxOffsetsCinematics.SelectedIndex = 20
            ButtonEntpacken240.PerformClick()
            relinkvb.ShowDialog()
        End If

        If ListViewCinematicExibition.Items(21).Selected = True Then

            ListBoxOffsetsCinematics.SelectedIndex = 21
            ButtonEntpacken240.PerformClick()
            relinkvb.ShowDialog()
        End If

        If ListViewCinematicExibition.Items(22).Selected = True Then

            ListBoxOffsetsCinematics.SelectedIndex = 22
            ButtonEntpacken240.PerformClick()
            relinkvb.ShowDialog()
        End If

        If ListViewCinematicExibition.Items(23).Selected = True Then

            ListBoxOffsetsCinematics.SelectedIndex = 23
            ButtonEntpacken240.PerformClick()
            relinkvb.ShowDialog()
        End If

        If ListViewCinematicExibition.Items(24).Selected = True Then

            ListBoxOffsetsCinematics.SelectedIndex = 24
            ButtonEntpacken240.PerformClick()
            relinkvb.ShowDialog()
        End If

        If ListViewCinematicExibition.Items(25).Selected = True Then

            ListBoxOffsetsCinematics.SelectedIndex = 25
            ButtonEntpacken240.PerformClick()
            relinkvb.ShowDialog()
        End If

        If ListViewCinematicExibition.Items(26).Selected = True Then

            ListBoxOffsetsCinematics.SelectedIndex = 26
            ButtonEntpacken240.PerformClick()
            relinkvb.ShowDialog()
        End If

        If ListViewCinematicExibition.Items(27).Selected = True Then

            ' The second 224-byte entry, matching the index 27 test in the save handler.
            ListBoxOffsetsCinematics.SelectedIndex = 27
            ButtonEntpacken224.PerformClick()
            relinkvb.ShowDialog()
        End If

        If ListViewCinematicExibition.Items(28).Selected = True Then

            ListBoxOffsetsCinematics.SelectedIndex = 28
            ButtonEntpacken240.PerformClick()
            relinkvb.ShowDialog()
        End If

        If ListViewCinematicExibition.Items(29).Selected = True Then

            ListBoxOffsetsCinematics.SelectedIndex = 29
            ButtonEntpacken240.PerformClick()
            relinkvb.ShowDialog()
        End If

        If ListViewCinematicExibition.Items(30).Selected = True Then

            ListBoxOffsetsCinematics.SelectedIndex = 30
            ButtonEntpacken240.PerformClick()
            relinkvb.ShowDialog()
        End If

        If ListViewCinematicExibition.Items(31).Selected = True Then

            ListBoxOffsetsCinematics.SelectedIndex = 31
            ButtonEntpacken240.PerformClick()
            relinkvb.ShowDialog()
        End If

        If ListViewCinematicExibition.Items(32).Selected = True Then

            ListBoxOffsetsCinematics.SelectedIndex = 32
            ButtonEntpacken240.PerformClick()
            relinkvb.ShowDialog()
        End If

        If ListViewCinematicExibition.Items(33).Selected = True Then

            ListBoxOffsetsCinematics.SelectedIndex = 33
            ButtonEntpacken240.PerformClick()
            relinkvb.ShowDialog()
        End If

        If ListViewCinematicExibition.Items(34).Selected = True Then

            ListBoxOffsetsCinematics.SelectedIndex = 34
            ButtonEntpacken240.PerformClick()
            relinkvb.ShowDialog()
        End If

        If ListViewCinematicExibition.Items(35).Selected = True Then

            ListBoxOffsetsCinematics.SelectedIndex = 35
            ButtonEntpacken240.PerformClick()
            relinkvb.ShowDialog()
        End If

        If ListViewCinematicExibition.Items(36).Selected = True Then

            ListBoxOffsetsCinematics.SelectedIndex = 36
            ButtonEntpacken240.PerformClick()
            relinkvb.ShowDialog()
        End If

        If ListViewCinematicExibition.Items(37).Selected = True Then

            ListBoxOffsetsCinematics.SelectedIndex = 37
            ButtonEntpacken240.PerformClick()
            relinkvb.ShowDialog()
        End If

        If ListViewCinematicExibition.Items(38).Selected = True Then

            ListBoxOffsetsCinematics.SelectedIndex = 38
            ButtonEntpacken240.PerformClick()
            relinkvb.ShowDialog()
        End If

        If ListViewCinematicExibition.Items(39).Selected = True Then

            ListBoxOffsetsCinematics.SelectedIndex = 39
            ButtonEntpacken240.PerformClick()
            relinkvb.ShowDialog()
        End If

        If ListViewCinematicExibition.Items(40).Selected = True Then

            ListBoxOffsetsCinematics.SelectedIndex = 40
            ButtonEntpacken240.PerformClick()
            relinkvb.ShowDialog()

        End If

        If ListViewCinematicExibition.Items(41).Selected = True Then

            ListBoxOffsetsCinematics.SelectedIndex = 41
            ButtonEntpacken240.PerformClick()
            relinkvb.ShowDialog()

        End If

        If ListViewCinematicExibition.Items(42).Selected = True Then

            ListBoxOffsetsCinematics.SelectedIndex = 42
            ButtonEntpacken240.PerformClick()
            relinkvb.ShowDialog()

        End If

        If ListViewCinematicExibition.Items(43).Selected = True Then

            ListBoxOffsetsCinematics.SelectedIndex = 43
            ButtonEntpacken240.PerformClick()
            relinkvb.ShowDialog()

        End If

        If ListViewCinematicExibition.Items(44).Selected = True Then

            ListBoxOffsetsCinematics.SelectedIndex = 44
            ButtonEntpacken240.PerformClick()
            relinkvb.ShowDialog()

        End If

        If ListViewCinematicExibition.Items(45).Selected = True Then

            ListBoxOffsetsCinematics.SelectedIndex = 45
            ButtonEntpacken240.PerformClick()
            relinkvb.ShowDialog()

        End If

        If ListViewCinematicExibition.Items(46).Selected = True Then

            ListBoxOffsetsCinematics.SelectedIndex = 46
            ButtonEntpacken240.PerformClick()
            relinkvb.ShowDialog()

        End If

        If ListViewCinematicExibition.Items(47).Selected = True Then

            ListBoxOffsetsCinematics.SelectedIndex = 47
            ButtonEntpacken240.PerformClick()
            relinkvb.ShowDialog()
        End If

    End Sub

    ''' <summary>
    ''' Unpacks an entry whose first block takes 224 bytes. The whole opened file is read again on
    ''' each call, so anything saved into it earlier is seen.
    ''' </summary>
    Private Sub ButtonEntpacken224_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonEntpacken224.Click

        kompletniOF = System.IO.File.ReadAllBytes(TextBoxPfad.Text)
        ' Ziel(223) is 224 bytes. With an offset text of 1000, dummy.bin gets bytes 1000 to 1223
        ' and dummy1.bin below gets bytes 1224 to 1463. An offset that leaves too few bytes makes
        ' BlockCopy throw.
        Dim Ziel(223) As Byte
        ' The list box text is converted implicitly to a number, so it must hold a plain integer
        ' offset.
        Buffer.BlockCopy(kompletniOF, ListBoxOffsetsCinematics.Text, Ziel, 0, Ziel.Length)
        System.IO.File.WriteAllBytes(Application.StartupPath & "\temp\dummy.bin", Ziel)

        Dim Ziel1(239) As Byte
        ' The second block starts right after the 224-byte first one.
        Buffer.BlockCopy(kompletniOF, ListBoxOffsetsCinematics.Text + 224, Ziel1, 0, Ziel1.Length)
        System.IO.File.WriteAllBytes(Application.StartupPath & "\temp\dummy1.bin", Ziel1)

        Dim startzlib As New Process()
        ' With temp as the working directory, the relative argument names dummy.bin there, and the
        ' tool's output is looked for in the same folder.
        startzlib.StartInfo.WorkingDirectory = Application.StartupPath & "/temp/"
        startzlib.StartInfo.FileName = "zlibtool.exe"
        ' With -d, the code expects the tool to leave dummy.bin.unzlib in temp, because
        ' ButtonEntpackenRelink copies that name.
        startzlib.StartInfo.Arguments = "dummy.bin -d"
        startzlib.StartInfo.WindowStyle = ProcessWindowStyle.Normal
        startzlib.Start()
        ' WaitForExit keeps the next steps from reading the output before the tool has finished
        ' writing it.
        startzlib.WaitForExit()
        startzlib.Close()

        Dim startzlib1 As New Process()
        startzlib1.StartInfo.WorkingDirectory = Application.StartupPath & "/temp/"
        startzlib1.StartInfo.FileName = "zlibtool.exe"
        startzlib1.StartInfo.Arguments = "dummy1.bin -d"
        startzlib1.StartInfo.WindowStyle = ProcessWindowStyle.Normal
        startzlib1.Start()
        startzlib1.WaitForExit()
        startzlib1.Close()

        ' The relink cut runs last, so when this handler returns the relink files belong to this
        ' entry.
        ButtonEntpackenRelink.PerformClick()

    End Sub

    ''' <summary>
    ''' Follows the same steps as ButtonEntpacken224_Click, except that both blocks are 240 bytes
    ''' and the second starts 240 bytes after the offset. An offset of 1000 gives bytes 1000 to 1239
    ''' and 1240 to 1479.
    ''' </summary>
    Private Sub ButtonEntpacken240_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonEntpacken240.Click

        kompletniOF = System.IO.File.ReadAllBytes(TextBoxPfad.Text)
        Dim Ziel(239) As Byte
        Buffer.BlockCopy(kompletniOF, ListBoxOffsetsCinematics.Text, Ziel, 0, Ziel.Length)
        System.IO.File.WriteAllBytes(Application.StartupPath & "\temp\dummy.bin", Ziel)

        Dim Ziel1(239) As Byte
        ' For entries of this kind, the save handler writes only 224 bytes back at this position.
        Buffer.BlockCopy(kompletniOF, ListBoxOffsetsCinematics.Text + 240, Ziel1, 0, Ziel1.Length)
        System.IO.File.WriteAllBytes(Application.StartupPath & "\temp\dummy1.bin", Ziel1)

        Dim startzlib As New Process()
        startzlib.StartInfo.WorkingDirectory = Application.StartupPath & "/temp/"
        startzlib.StartInfo.FileName = "zlibtool.exe"
        startzlib.StartInfo.Arguments = "dummy.bin -d"
        startzlib.StartInfo.WindowStyle = ProcessWindowStyle.Normal
        startzlib.Start()
        startzlib.WaitForExit()
        startzlib.Close()

        Dim startzlib1 As New Process()
        startzlib1.StartInfo.WorkingDirectory = Application.StartupPath & "/temp/"
        startzlib1.StartInfo.FileName = "zlibtool.exe"
        startzlib1.StartInfo.Arguments = "dummy1.bin -d"
        startzlib1.StartInfo.WindowStyle = ProcessWindowStyle.Normal
        startzlib1.Start()
        startzlib1.WaitForExit()
        startzlib1.Close()

        ButtonEntpackenRelink.PerformClick()

    End Sub

    ' unnamed_184.bin - Exibition
    Private Sub Unnamed184bindt09imgToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Unnamed184bindt09imgToolStripMenuItem.Click

        ' Stores the chosen path of the exhibition file and builds the list view from three cfg
        ' files. The file itself is not read here; the unpack handlers read it from TextBoxPfad
        ' each time.
        Dim openFile As New OpenFileDialog

        ' The filter only accepts a file with this exact name.
        openFile.Filter = "bin File|" & "unnamed_184.bin"
        openFile.FileName = "unnamed_184.bin"
        openFile.Title = "open unnamed_184.bin"

        If openFile.ShowDialog = System.Windows.Forms.DialogResult.OK Then

            Me.TextBoxPfad.Text = openFile.FileName

            Dim reader As IO.StreamReader

            ' Each cfg line becomes one item. Encoding.Default reads the files in the system's
            ' ANSI code page.
            reader = New System.IO.StreamReader(Application.StartupPath & "\cfg\stadiums.cfg", System.Text.Encoding.Default)
            While Not reader.EndOfStream
                ListBoxStadium.Items.Add(reader.ReadLine())
            End While
            reader.Close()

            ' camera2.cfg fills ListBoxCameraType and camera1.cfg fills ListBoxOBJ. Because the
            ' row's sub-items take ListBoxOBJ first, the columns after the stadium are camera1 and
            ' then camera2.
            reader = New System.IO.StreamReader(Application.StartupPath & "\cfg\camera2.cfg", System.Text.Encoding.Default)
            While Not reader.EndOfStream
                Me.ListBoxCameraType.Items.Add(reader.ReadLine())
            End While
            reader.Close()

            reader = New System.IO.StreamReader(Application.StartupPath & "\cfg\camera1.cfg", System.Text.Encoding.Default)
            While Not reader.EndOfStream
                Me.ListBoxOBJ.Items.Add(reader.ReadLine())
            End While
            reader.Close()

            Dim lvi As ListViewItem
            Me.ListViewCinematicExibition.Items.Clear()
            ' Setting index 0 requires each list box to hold at least one item, so an empty cfg
            ' file throws here.
            Me.ListBoxStadium.SelectedIndex = 0
            Me.ListBoxCameraType.SelectedIndex = 0
            Me.ListBoxOBJ.SelectedIndex = 0

            ' Makes one row per stadium item. SetSelected uses the same i in all three list boxes,
            ' so camera1.cfg and camera2.cfg need at least as many lines as stadiums.cfg, or
            ' SetSelected throws ArgumentOutOfRangeException.
            For i As Integer = 0 To Me.ListBoxStadium.Items.Count - 1
                Me.ListBoxStadium.SetSelected(i, True)
                Me.ListBoxCameraType.SetSelected(i, True)
                Me.ListBoxOBJ.SetSelected(i, True)
                With Me.ListViewCinematicExibition.Items
                    Me.ListBoxStadium.SelectedIndex = Me.ListBoxStadium.SelectedIndex _
                        And Me.ListBoxCameraType.SelectedIndex = Me.ListBoxCameraType.SelectedIndex _
                        And Me.ListBoxOBJ.SelectedIndex = Me.ListBoxOBJ.SelectedIndex
                    lvi = .Add(Me.ListBoxStadium.Text)
                    lvi.SubItems.Add(Me.ListBoxOBJ.Text)
                    lvi.SubItems.Add(Me.ListBoxCameraType.Text)

                    ' Stadium names also go into relinkvb's combo box. They are added, not
                    ' replaced, on each load.
                    relinkvb.ComboBoxStadiums.Items.Add(ListBoxStadium.Text)

                End With
            Next

            ' After a load, the open item is disabled and the save and backup items are enabled;
            ' Cinematic_Load starts with save and backup turned off.
            Unnamed184bindt09imgToolStripMenuItem.Enabled = False
            Unnamed184bindt09imgToolStripMenuItem1.Enabled = True
            BackupToolStripMenuItem.Enabled = True
            Label1.Text = "unnamed_184.bin (dt09.img) " & "loaded ...."
        End If

    End Sub

    Private Sub CloseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseToolStripMenuItem.Click

        Application.Exit()

    End Sub

    ''' <summary>
    ''' Writes the relink regions back into the opened file for the entry selected in
    ''' ListBoxOffsetsCinematics. It relies on the temp files left by the unpack handler and the
    ''' dialog, and on the index still being the one used for unpacking. Indices 0 and 27 use a
    ''' 224-byte first slot and a 240-byte second slot; every other index uses 240 and then 224.
    ''' </summary>
    Private Sub Unnamed184bindt09imgToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Unnamed184bindt09imgToolStripMenuItem1.Click

        If ListBoxOffsetsCinematics.SelectedIndex = 0 Or ListBoxOffsetsCinematics.SelectedIndex = 27 Then

            relink = File.ReadAllBytes(Application.StartupPath & "\temp\relink_camera1.bin")
            ' FileMode.Open requires the expanded block to exist and does not truncate it. Only
            ' the 1072 bytes from offset 144 are replaced, and the rest of the block stays as it
            ' was unpacked.
            Dim writeBinary As New BinaryWriter(File.Open(Application.StartupPath & "\temp\dummy.bin.unzlib", FileMode.Open))
            writeBinary.BaseStream.Position = 144
            writeBinary.Write(relink)
            writeBinary.Close()

            relink1 = File.ReadAllBytes(Application.StartupPath & "\temp\relink_camera2.bin")
            Dim writeBinary1 As New BinaryWriter(File.Open(Application.StartupPath & "\temp\dummy1.bin.unzlib", FileMode.Open))
            writeBinary1.BaseStream.Position = 144
            writeBinary1.Write(relink1)
            writeBinary1.Close()

            Dim startzlib As New Process()
            startzlib.StartInfo.WorkingDirectory = Application.StartupPath & "/temp/"
            startzlib.StartInfo.FileName = "zlibtool.exe"
            ' Without -d, the code expects dummy.bin.unzlib.zlib as output, which is renamed
            ' below.
            startzlib.StartInfo.Arguments = "dummy.bin.unzlib"
            startzlib.StartInfo.WindowStyle = ProcessWindowStyle.Normal
            startzlib.Start()
            startzlib.WaitForExit()
            startzlib.Close()

            ' Both old files are deleted first because RenameFile raises an error if dummy.bin
            ' still exists. After the rename, dummy.bin holds the repacked first block.
            My.Computer.FileSystem.DeleteFile(Application.StartupPath & "/temp/dummy.bin")
            My.Computer.FileSystem.DeleteFile(Application.StartupPath & "/temp/dummy.bin.unzlib")
            My.Computer.FileSystem.RenameFile(Application.StartupPath & "/temp/dummy.bin.unzlib.zlib", "dummy.bin")

            ' The same repack, delete and rename sequence runs for the second block, leaving
            ' dummy1.bin as its repacked form.
            Dim startzlib1 As New Process()
            startzlib1.StartInfo.WorkingDirectory = Application.StartupPath & "/temp/"
            startzlib1.StartInfo.FileName = "zlibtool.exe"
            startzlib1.StartInfo.Arguments = "dummy1.bin.unzlib"
            startzlib1.StartInfo.WindowStyle = ProcessWindowStyle.Normal
            startzlib1.Start()
            startzlib1.WaitForExit()
            startzlib1.Close()

            My.Computer.FileSystem.DeleteFile(Application.StartupPath & "/temp/dummy1.bin")
            My.Computer.FileSystem.DeleteFile(Application.StartupPath & "/temp/dummy1.bin.unzlib")
            My.Computer.FileSystem.RenameFile(Application.StartupPath & "/temp/dummy1.bin.unzlib.zlib", "dummy1.bin")

            ' The repacked blocks are read so their sizes can be checked against the slots before
            ' anything is written to the opened file.
            kompletniOF = System.IO.File.ReadAllBytes(Application.StartupPath & "\temp\dummy.bin")
            kompletniOF2 = System.IO.File.ReadAllBytes(Application.StartupPath & "\temp\dummy1.bin")
            ' FileMode.Open does not truncate, so each repacked block is padded with zeros to its
            ' 224- or 240-byte slot, and the save stops before writing if one is longer.
            If kompletniOF.Length > 224 Or kompletniOF2.Length > 240 Then Unnamed184bindt09imgToolStripMenuItem1.Enabled = False : MsgBox("camera data too long for its slot ..." & vbLf & "unnamed_184.bin not saved") : Exit Sub
            ' A 210-byte block becomes 224 bytes, with elements 210 to 223 set to zero; a 224-byte
            ' block is unchanged. When a block is too long, the single-line If above disables the
            ' save item and returns before the opened file is touched.
            ReDim Preserve kompletniOF(223)
            ReDim Preserve kompletniOF2(239)
            ' The position is the entry offset, read again from the list box text, so this
            ' overwrites the same 224 bytes ButtonEntpacken224 read. With offset 1000 it covers
            ' bytes 1000 to 1223.
            Dim writeBinary2 As New BinaryWriter(File.Open(TextBoxPfad.Text, FileMode.Open))
            writeBinary2.BaseStream.Position = ListBoxOffsetsCinematics.Text
            writeBinary2.Write(kompletniOF)
            writeBinary2.Close()

            Dim writeBinary3 As New BinaryWriter(File.Open(TextBoxPfad.Text, FileMode.Open))
            ' The second slot starts 224 bytes after the entry offset in this branch.
            writeBinary3.BaseStream.Position = ListBoxOffsetsCinematics.Text + 224
            ' With offset 1000, this writes bytes 1224 to 1463.
            writeBinary3.Write(kompletniOF2)
            writeBinary3.Close()

        Else

            ' This branch handles entries unpacked by ButtonEntpacken240, repeating the steps
            ' above with only the slot sizes and the second slot's position changed.
            relink = File.ReadAllBytes(Application.StartupPath & "\temp\relink_camera1.bin")
            Dim writeBinary As New BinaryWriter(File.Open(Application.StartupPath & "\temp\dummy.bin.unzlib", FileMode.Open))
            writeBinary.BaseStream.Position = 144
            writeBinary.Write(relink)
            writeBinary.Close()

            relink1 = File.ReadAllBytes(Application.StartupPath & "\temp\relink_camera2.bin")
            Dim writeBinary1 As New BinaryWriter(File.Open(Application.StartupPath & "\temp\dummy1.bin.unzlib", FileMode.Open))
            writeBinary1.BaseStream.Position = 144
            writeBinary1.Write(relink1)
            writeBinary1.Close()

            Dim startzlib As New Process()
            startzlib.StartInfo.WorkingDirectory = Application.StartupPath & "/temp/"
            startzlib.StartInfo.FileName = "zlibtool.exe"
            startzlib.StartInfo.Arguments = "dummy.bin.unzlib"
            startzlib.StartInfo.WindowStyle = ProcessWindowStyle.Normal
            startzlib.Start()
            startzlib.WaitForExit()
            startzlib.Close()

            My.Computer.FileSystem.DeleteFile(Application.StartupPath & "/temp/dummy.bin")
            My.Computer.FileSystem.DeleteFile(Application.StartupPath & "/temp/dummy.bin.unzlib")
            My.Computer.FileSystem.RenameFile(Application.StartupPath & "/temp/dummy.bin.unzlib.zlib", "dummy.bin")

            Dim startzlib1 As New Process()
            startzlib1.StartInfo.WorkingDirectory = Application.StartupPath & "/temp/"
            startzlib1.StartInfo.FileName = "zlibtool.exe"
            startzlib1.StartInfo.Arguments = "dummy1.bin.unzlib"
            startzlib1.StartInfo.WindowStyle = ProcessWindowStyle.Normal
            startzlib1.Start()
            startzlib1.WaitForExit()
            startzlib1.Close()

            My.Computer.FileSystem.DeleteFile(Application.StartupPath & "/temp/dummy1.bin")
            My.Computer.FileSystem.DeleteFile(Application.StartupPath & "/temp/dummy1.bin.unzlib")
            My.Computer.FileSystem.RenameFile(Application.StartupPath & "/temp/dummy1.bin.unzlib.zlib", "dummy1.bin")

            kompletniOF = System.IO.File.ReadAllBytes(Application.StartupPath & "\temp\dummy.bin")
            kompletniOF2 = System.IO.File.ReadAllBytes(Application.StartupPath & "\temp\dummy1.bin")
            ' Entries lie as little as 464 bytes apart, so after the 240-byte first slot 224 bytes
            ' are left for the second block.
            If kompletniOF.Length > 240 Or kompletniOF2.Length > 224 Then Unnamed184bindt09imgToolStripMenuItem1.Enabled = False : MsgBox("camera data too long for its slot ..." & vbLf & "unnamed_184.bin not saved") : Exit Sub
            ' The first block is padded to 240 bytes and the second to 224. With offset 1000, the
            ' writes cover bytes 1000 to 1239 and 1240 to 1463, ending before 1464.
            ReDim Preserve kompletniOF(239)
            ReDim Preserve kompletniOF2(223)
            Dim writeBinary2 As New BinaryWriter(File.Open(TextBoxPfad.Text, FileMode.Open))
            writeBinary2.BaseStream.Position = ListBoxOffsetsCinematics.Text
            writeBinary2.Write(kompletniOF)
            writeBinary2.Close()

            Dim writeBinary3 As New BinaryWriter(File.Open(TextBoxPfad.Text, FileMode.Open))
            writeBinary3.BaseStream.Position = ListBoxOffsetsCinematics.Text + 240
            writeBinary3.Write(kompletniOF2)
            writeBinary3.Close()

        End If

        ' My.Computer.FileSystem.DeleteFile raises an exception for a file that does not exist.
        ' Any missing name here stops the handler before the menu items are reset and the saved
        ' message appears, although both blocks have already been written to the opened file.
        My.Computer.FileSystem.DeleteFile(Application.StartupPath & "/temp/dummy.bin")
        My.Computer.FileSystem.DeleteFile(Application.StartupPath & "/temp/dummy_relink_camera1.bin")
        My.Computer.FileSystem.DeleteFile(Application.StartupPath & "/temp/dummy_relink_camera2.bin")
        My.Computer.FileSystem.DeleteFile(Application.StartupPath & "/temp/dummy1.bin")
        My.Computer.FileSystem.DeleteFile(Application.StartupPath & "/temp/_dummy.bin.unzlib")
        My.Computer.FileSystem.DeleteFile(Application.StartupPath & "/temp/_dummy1.bin.unzlib")
        My.Computer.FileSystem.DeleteFile(Application.StartupPath & "/temp/relink_camera1.bin")
        My.Computer.FileSystem.DeleteFile(Application.StartupPath & "/temp/relink_camera2.bin")

        ' Both the open and save items for this file are left disabled after a save.
        Unnamed184bindt09imgToolStripMenuItem.Enabled = False
        Unnamed184bindt09imgToolStripMenuItem1.Enabled = False
        MsgBox("unnamed_184.bin saved ...")

    End Sub

    ''' <summary>
    ''' Passes a fixed web address to Process.Start, which hands it to the shell to open with the
    ''' default handler.
    ''' </summary>
    Private Sub ToolStripStatusLabel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripStatusLabel2.Click

        System.Diagnostics.Process.Start("www.tool-site.example")

    End Sub


    ''' <summary>
    ''' Save and backup stay disabled until an open handler has set TextBoxPfad and turned them on.
    ''' </summary>
    Private Sub Cinematic_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Unnamed184bindt09imgToolStripMenuItem1.Enabled = False
        BackupToolStripMenuItem.Enabled = False

    End Sub

    Private Sub Unnamed184binToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Unnamed184binToolStripMenuItem.Click

        My.Computer.FileSystem.CopyFile(TextBoxPfad.Text, Application.StartupPath & "\backup\unnamed_184.bin", True)

        MessageBox.Show("unnamed_184.bin Backup generated ..." & vbLf & "You find the Backup in the Tool backup Folder", _
                "Done...", MessageBoxButtons.OK)

    End Sub

    Private Sub ReadmeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadmeToolStripMenuItem.Click

        readme.ShowDialog()

    End Sub

    'unnamed_187.bin - Champions League
    Private Sub Unnamed187bindt09imgToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Unnamed187bindt09imgToolStripMenuItem.Click


        ' Follows the same loading steps as the exhibition handler, but the rows go into
        ' ListViewCinematicCL and Unnamed187imgdt09imgToolStripMenuItem is enabled afterwards.
        Dim openFile As New OpenFileDialog

        openFile.Filter = "bin File|" & "unnamed_187.bin"
        openFile.FileName = "unnamed_187.bin"
        openFile.Title = "open unnamed_187.bin"

        If openFile.ShowDialog = System.Windows.Forms.DialogResult.OK Then

            Me.TextBoxPfad.Text = openFile.FileName

            Dim reader As IO.StreamReader

            ' All loaders share these list boxes, and each load adds the cfg lines again without
            ' removing earlier ones.
            reader = New System.IO.StreamReader(Application.StartupPath & "\cfg\stadiums.cfg", System.Text.Encoding.Default)
            While Not reader.EndOfStream
                ListBoxStadium.Items.Add(reader.ReadLine())
            End While
            reader.Close()

            reader = New System.IO.StreamReader(Application.StartupPath & "\cfg\camera2.cfg", System.Text.Encoding.Default)
            While Not reader.EndOfStream
                Me.ListBoxCameraType.Items.Add(reader.ReadLine())
            End While
            reader.Close()

            reader = New System.IO.StreamReader(Application.StartupPath & "\cfg\camera1.cfg", System.Text.Encoding.Default)
            While Not reader.EndOfStream
                Me.ListBoxOBJ.Items.Add(reader.ReadLine())
            End While
            reader.Close()

            Dim lvi As ListViewItem
            Me.ListViewCinematicCL.Items.Clear()
            Me.ListBoxStadium.SelectedIndex = 0
            Me.ListBoxCameraType.SelectedIndex = 0
            Me.ListBoxOBJ.SelectedIndex = 0

            For i As Integer = 0 To Me.ListBoxStadium.Items.Count - 1
                Me.ListBoxStadium.SetSelected(i, True)
                Me.ListBoxCameraType.SetSelected(i, True)
                Me.ListBoxOBJ.SetSelected(i, True)
                With Me.ListViewCinematicCL.Items
                    Me.ListBoxStadium.SelectedIndex = Me.ListBoxStadium.SelectedIndex _
                        And Me.ListBoxCameraType.SelectedIndex = Me.ListBoxCameraType.SelectedIndex _
                        And Me.ListBoxOBJ.SelectedIndex = Me.ListBoxOBJ.SelectedIndex
                    lvi = .Add(Me.ListBoxStadium.Text)
                    lvi.SubItems.Add(Me.ListBoxOBJ.Text)
                    lvi.SubItems.Add(Me.ListBoxCameraType.Text)

                    ' As in the other loaders, this appends to relinkvb's combo box, so opening
                    ' several files adds the stadium names once per file.
                    relinkvb.ComboBoxStadiums.Items.Add(ListBoxStadium.Text)

                End With
            Next

            Unnamed187bindt09imgToolStripMenuItem.Enabled = False
            Unnamed187imgdt09imgToolStripMenuItem.Enabled = True
            BackupToolStripMenuItem.Enabled = True
            Label1.Text = "unnamed_187.bin (dt09.img) " & "loaded ...."
        End If

    End Sub

    ' unnamed_188.bin - Uefacup
    Private Sub Unnamed188bindt09imgToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Unnamed188bindt09imgToolStripMenuItem.Click

        ' Follows the same loading steps for unnamed_188.bin, with the rows going into
        ' ListViewCinematicEL.
        Dim openFile As New OpenFileDialog

        openFile.Filter = "bin File|" & "unnamed_188.bin"
        openFile.FileName = "unnamed_188.bin"
        openFile.Title = "open unnamed_188.bin"

        If openFile.ShowDialog = System.Windows.Forms.DialogResult.OK Then

            Me.TextBoxPfad.Text = openFile.FileName

            Dim reader As IO.StreamReader

            reader = New System.IO.StreamReader(Application.StartupPath & "\cfg\stadiums.cfg", System.Text.Encoding.Default)
            While Not reader.EndOfStream
                ListBoxStadium.Items.Add(reader.ReadLine())
            End While
            reader.Close()

            reader = New System.IO.StreamReader(Application.StartupPath & "\cfg\camera2.cfg", System.Text.Encoding.Default)
            While Not reader.EndOfStream
                Me.ListBoxCameraType.Items.Add(reader.ReadLine())
            End While
            reader.Close()

            reader = New System.IO.StreamReader(Application.StartupPath & "\cfg\camera1.cfg", System.Text.Encoding.Default)
            While Not reader.EndOfStream
                Me.ListBoxOBJ.Items.Add(reader.ReadLine())
            End While
            reader.Close()

            Dim lvi As ListViewItem
            Me.ListViewCinematicEL.Items.Clear()
            Me.ListBoxStadium.SelectedIndex = 0
            Me.ListBoxCameraType.SelectedIndex = 0
            Me.ListBoxOBJ.SelectedIndex = 0

            For i As Integer = 0 To Me.ListBoxStadium.Items.Count - 1
                Me.ListBoxStadium.SetSelected(i, True)
                Me.ListBoxCameraType.SetSelected(i, True)
                Me.ListBoxOBJ.SetSelected(i, True)
                With Me.ListViewCinematicEL.Items
                    Me.ListBoxStadium.SelectedIndex = Me.ListBoxStadium.SelectedIndex _
                        And Me.ListBoxCameraType.SelectedIndex = Me.ListBoxCameraType.SelectedIndex _
                        And Me.ListBoxOBJ.SelectedIndex = Me.ListBoxOBJ.SelectedIndex
                    lvi = .Add(Me.ListBoxStadium.Text)
                    lvi.SubItems.Add(Me.ListBoxOBJ.Text)
                    lvi.SubItems.Add(Me.ListBoxCameraType.Text)

                    relinkvb.ComboBoxStadiums.Items.Add(ListBoxStadium.Text)

                End With
            Next

            Unnamed188bindt09imgToolStripMenuItem.Enabled = False
            Unnamed188bindt09imgToolStripMenuItem1.Enabled = True
            BackupToolStripMenuItem.Enabled = True
            Label1.Text = "unnamed_188.bin (dt09.img) " & "loaded ...."
        End If

    End Sub

    'unnamed_189.bin - Libertadores Cup
    Private Sub Unnamed189bindt09imgToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Unnamed189bindt09imgToolStripMenuItem.Click

        ' Follows the same loading steps for unnamed_189.bin, with the rows going into
        ' ListViewCinematicLibertadores.
        Dim openFile As New OpenFileDialog

        openFile.Filter = "bin File|" & "unnamed_189.bin"
        openFile.FileName = "unnamed_189.bin"
        openFile.Title = "open unnamed_189.bin"

        If openFile.ShowDialog = System.Windows.Forms.DialogResult.OK Then

            Me.TextBoxPfad.Text = openFile.FileName

            Dim reader As IO.StreamReader

            reader = New System.IO.StreamReader(Application.StartupPath & "\cfg\stadiums.cfg", System.Text.Encoding.Default)
            While Not reader.EndOfStream
                ListBoxStadium.Items.Add(reader.ReadLine())
            End While
            reader.Close()

            reader = New System.IO.StreamReader(Application.StartupPath & "\cfg\camera2.cfg", System.Text.Encoding.Default)
            While Not reader.EndOfStream
                Me.ListBoxCameraType.Items.Add(reader.ReadLine())
            End While
            reader.Close()

            reader = New System.IO.StreamReader(Application.StartupPath & "\cfg\camera1.cfg", System.Text.Encoding.Default)
            While Not reader.EndOfStream
                Me.ListBoxOBJ.Items.Add(reader.ReadLine())
            End While
            reader.Close()

            Dim lvi As ListViewItem
            Me.ListViewCinematicLibertadores.Items.Clear()
            Me.ListBoxStadium.SelectedIndex = 0
            Me.ListBoxCameraType.SelectedIndex = 0
            Me.ListBoxOBJ.SelectedIndex = 0

            For i As Integer = 0 To Me.ListBoxStadium.Items.Count - 1
                Me.ListBoxStadium.SetSelected(i, True)
                Me.ListBoxCameraType.SetSelected(i, True)
                Me.ListBoxOBJ.SetSelected(i, True)
                With Me.ListViewCinematicLibertadores.Items
                    Me.ListBoxStadium.SelectedIndex = Me.ListBoxStadium.SelectedIndex _
                        And Me.ListBoxCameraType.SelectedIndex = Me.ListBoxCameraType.SelectedIndex _
                        And Me.ListBoxOBJ.SelectedIndex = Me.ListBoxOBJ.SelectedIndex
                    lvi = .Add(Me.ListBoxStadium.Text)
                    lvi.SubItems.Add(Me.ListBoxOBJ.Text)
                    lvi.SubItems.Add(Me.ListBoxCameraType.Text)

                    relinkvb.ComboBoxStadiums.Items.Add(ListBoxStadium.Text)

                End With
            Next

            Unnamed189bindt09imgToolStripMenuItem.Enabled = False
            Unnamed189bindt09imgToolStripMenuItem1.Enabled = True
            BackupToolStripMenuItem.Enabled = True
            Label1.Text = "unnamed_189.bin (dt09.img) " & "loaded ...."
        End If

    End Sub

    ' unnamed_190.bin - Uefa Super Cup
    Private Sub Unnamed190bindt09imToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Unnamed190bindt09imToolStripMenuItem.Click

        ' Follows the same loading steps for unnamed_190.bin, with the rows going into
        ' ListViewCinematicUefa. The item disabled afterwards is
        ' Unnamed190bindt09imToolStripMenuItem, and the one enabled is
        ' Unnamed190bindt09imgToolStripMenuItem.
        Dim openFile As New OpenFileDialog

        openFile.Filter = "bin File|" & "unnamed_190.bin"
        openFile.FileName = "unnamed_190.bin"
        openFile.Title = "open unnamed_190.bin"

        If openFile.ShowDialog = System.Windows.Forms.DialogResult.OK Then

            Me.TextBoxPfad.Text = openFile.FileName

            Dim reader As IO.StreamReader

            reader = New System.IO.StreamReader(Application.StartupPath & "\cfg\stadiums.cfg", System.Text.Encoding.Default)
            While Not reader.EndOfStream
                ListBoxStadium.Items.Add(reader.ReadLine())
            End While
            reader.Close()

            reader = New System.IO.StreamReader(Application.StartupPath & "\cfg\camera2.cfg", System.Text.Encoding.Default)
            While Not reader.EndOfStream
                Me.ListBoxCameraType.Items.Add(reader.ReadLine())
            End While
            reader.Close()

            reader = New System.IO.StreamReader(Application.StartupPath & "\cfg\camera1.cfg", System.Text.Encoding.Default)
            While Not reader.EndOfStream
                Me.ListBoxOBJ.Items.Add(reader.ReadLine())
            End While
            reader.Close()

            Dim lvi As ListViewItem
            Me.ListViewCinematicUefa.Items.Clear()
            Me.ListBoxStadium.SelectedIndex = 0
            Me.ListBoxCameraType.SelectedIndex = 0
            Me.ListBoxOBJ.SelectedIndex = 0

            For i As Integer = 0 To Me.ListBoxStadium.Items.Count - 1
                Me.ListBoxStadium.SetSelected(i, True)
                Me.ListBoxCameraType.SetSelected(i, True)
                Me.ListBoxOBJ.SetSelected(i, True)
                With Me.ListViewCinematicUefa.Items
                    Me.ListBoxStadium.SelectedIndex = Me.ListBoxStadium.SelectedIndex _
                        And Me.ListBoxCameraType.SelectedIndex = Me.ListBoxCameraType.SelectedIndex _
                        And Me.ListBoxOBJ.SelectedIndex = Me.ListBoxOBJ.SelectedIndex
                    lvi = .Add(Me.ListBoxStadium.Text)
                    lvi.SubItems.Add(Me.ListBoxOBJ.Text)
                    lvi.SubItems.Add(Me.ListBoxCameraType.Text)

                    relinkvb.ComboBoxStadiums.Items.Add(ListBoxStadium.Text)

                End With
            Next

            Unnamed190bindt09imToolStripMenuItem.Enabled = False
            Unnamed190bindt09imgToolStripMenuItem.Enabled = True
            BackupToolStripMenuItem.Enabled = True
            Label1.Text = "unnamed_190.bin (dt09.img) " & "loaded ...."
        End If

    End Sub

End Class
