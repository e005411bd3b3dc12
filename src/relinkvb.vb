' Cuts two adjacent byte blocks out of the file named in Cinematic.TextBoxPfad, starting at the
' offset shown in Cinematic.ListBoxOffsetsCinematics2, and runs zlibtool.exe on each one inside
' the temp folder. From each result it keeps 1072 bytes after the first 144 and saves them as
' relink_camera1.bin and relink_camera2.bin. The form drives Cinematic's controls directly:
' choosing a stadium moves ListBoxOffsetsCinematics2 to the same index, and that list's Text is
' the offset Button1 reads. Every intermediate file is written, read and deleted in the temp
' folder in a fixed order.
Imports System.IO
Imports System
Imports System.Buffer


Public Class relinkvb
    ''' <summary>
    ''' Holds the whole source file read by Button1, so it can be sliced at the selected offset.
    ''' </summary>
    Public Shared dummy() As Byte
    ''' <summary>
    ''' Holds the tool output for the first block; the second block's output goes into dummy2.
    ''' </summary>
    Public Shared dummy1() As Byte
    Public Shared dummy2() As Byte
    Public Shared kompletniOF1() As Byte
    ''' <summary>
    ''' Turns off Cinematic's exhibition list before exiting, then ends the application rather than
    ''' returning to the main form.
    ''' </summary>
    Private Sub ButtonClose_Click(sender As Object, e As EventArgs) Handles ButtonClose.Click
        Me.Close()
        Cinematic.ListViewCinematicExibition.Enabled = False
        MsgBox("Please restart Tool ...")
        Application.Exit()
    End Sub

    Private Sub relinkvb_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ComboBoxStadiums.Text = "CAMP NOU"
        ' Index 0 and index 27 of the source list can only be paired with each other, so the combo
        ' box is forced to the partner index and locked.
        If Cinematic.ListBoxOffsetsCinematics.SelectedIndex = 0 Then
            MsgBox("only linkable with Giuseppe Meazza Stadium")
            ' Setting SelectedIndex fires ComboBoxStadiums_SelectedIndexChanged, which also moves
            ' ListBoxOffsetsCinematics2 to this index.
            ComboBoxStadiums.SelectedIndex = 27
            ComboBoxStadiums.Enabled = False
        End If
        If Cinematic.ListBoxOffsetsCinematics.SelectedIndex = 27 Then
            MsgBox("only linkable with San Siro Stadium")
            ComboBoxStadiums.SelectedIndex = 0
            ComboBoxStadiums.Enabled = False
        End If

    End Sub

    Private Sub ComboBoxStadiums_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxStadiums.SelectedIndexChanged
        ' Keeps the offset list in step with the combo box, because Button1 reads its offset from
        ' this list's Text and not from the combo box.
        Cinematic.ListBoxOffsetsCinematics2.SelectedIndex = ComboBoxStadiums.SelectedIndex
        ' These checks only show messages; the index has already been copied at this point, and
        ' nothing here stops Button1 from running.
        If Cinematic.ListBoxOffsetsCinematics2.SelectedIndex = 0 Then MsgBox("only linkable with Giuseppe Meazza Stadium") : Exit Sub
        If Cinematic.ListBoxOffsetsCinematics2.SelectedIndex = 27 Then MsgBox("only linkable with San Siro Stadium") : Exit Sub
        If Cinematic.ListBoxOffsetsCinematics2.SelectedIndex = 17 Then MsgBox("Burg Stadium is not linkable ...") : Exit Sub
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Indices 0, 17 and 27 use 224 bytes for the first block, while every other index uses 240
        ' bytes for both blocks.
        If ComboBoxStadiums.SelectedIndex = 0 Or ComboBoxStadiums.SelectedIndex = 17 Or ComboBoxStadiums.SelectedIndex = 27 Then
            relinkvb.dummy = System.IO.File.ReadAllBytes(Cinematic.TextBoxPfad.Text)
            Dim _dummy(0 To 223) As Byte
            ' The offset comes from the list's Text, a string, which VB converts to a number. If
            ' Text is "5000", this copies bytes 5000 through 5223.
            System.Buffer.BlockCopy(relinkvb.dummy, Cinematic.ListBoxOffsetsCinematics2.Text, _dummy, 0, _dummy.Length)
            System.IO.File.WriteAllBytes(Application.StartupPath + "\temp\_dummy.bin", _dummy)

            Dim _dummy1(0 To 239) As Byte
            ' The string offset plus 224 adds as numbers, so "5000" + 224 gives 5224. The second
            ' block therefore starts right after the first one ends.
            System.Buffer.BlockCopy(relinkvb.dummy, Cinematic.ListBoxOffsetsCinematics2.Text + 224, _dummy1, 0, _dummy1.Length)
            System.IO.File.WriteAllBytes(Application.StartupPath + "\temp\_dummy1.bin", _dummy1)
            Dim proc As New Process
            proc.StartInfo.WorkingDirectory = Application.StartupPath + "/temp/"
            proc.StartInfo.FileName = "zlibtool.exe"
            proc.StartInfo.Arguments = "_dummy.bin -d"
            proc.StartInfo.WindowStyle = ProcessWindowStyle.Normal
            proc.Start()
            ' Waiting here matters because the next step copies the .unzlib file that this tool
            ' run is expected to write.
            proc.WaitForExit()
            proc.Close()
            Dim proc1 As New Process
            proc1.StartInfo.WorkingDirectory = Application.StartupPath + "/temp/"
            proc1.StartInfo.FileName = "zlibtool.exe"
            proc1.StartInfo.Arguments = "_dummy1.bin -d"
            proc1.StartInfo.WindowStyle = ProcessWindowStyle.Normal
            proc1.Start()
            proc1.WaitForExit()
            proc1.Close()

            ' The True argument overwrites any copy left over from an earlier run.
            My.Computer.FileSystem.CopyFile(Application.StartupPath + "\temp\_dummy.bin.unzlib", Application.StartupPath + "\temp\_dummy_relink_camera1.bin", True)
            My.Computer.FileSystem.CopyFile(Application.StartupPath + "\temp\_dummy1.bin.unzlib", Application.StartupPath + "\temp\_dummy_relink_camera2.bin", True)
            relinkvb.dummy1 = System.IO.File.ReadAllBytes(Application.StartupPath + "\temp\_dummy_relink_camera1.bin")
            Dim _newdummy(0 To 1071) As Byte
            ' Skips 8 * 18 = 144 bytes and takes the next 1072 bytes. If the tool output is
            ' shorter than 1216 bytes, BlockCopy throws.
            System.Buffer.BlockCopy(relinkvb.dummy1, 8 * 18, _newdummy, 0, _newdummy.Length)
            System.IO.File.WriteAllBytes(Application.StartupPath + "\temp\_relink_camera1.bin", _newdummy)

            relinkvb.dummy2 = System.IO.File.ReadAllBytes(Application.StartupPath + "\temp\_dummy_relink_camera2.bin")
            Dim _newdummy1(0 To 1071) As Byte
            System.Buffer.BlockCopy(relinkvb.dummy2, 8 * 18, _newdummy1, 0, _newdummy1.Length)
            System.IO.File.WriteAllBytes(Application.StartupPath + "\temp\_relink_camera2.bin", _newdummy1)
        Else
            relinkvb.dummy = System.IO.File.ReadAllBytes(Cinematic.TextBoxPfad.Text)
            Dim _dummy(0 To 239) As Byte
            ' Both blocks are 240 bytes long in this branch. With offset 5000, the first block
            ' covers bytes 5000 to 5239.
            System.Buffer.BlockCopy(relinkvb.dummy, Cinematic.ListBoxOffsetsCinematics2.Text, _dummy, 0, _dummy.Length)
            System.IO.File.WriteAllBytes(Application.StartupPath + "\temp\_dummy.bin", _dummy)

            Dim _dummy1(0 To 239) As Byte
            ' With offset 5000, this block starts at 5240, directly after the first.
            System.Buffer.BlockCopy(relinkvb.dummy, Cinematic.ListBoxOffsetsCinematics2.Text + 240, _dummy1, 0, _dummy1.Length)
            System.IO.File.WriteAllBytes(Application.StartupPath + "\temp\_dummy1.bin", _dummy1)

            Dim proc As New Process
            proc.StartInfo.WorkingDirectory = Application.StartupPath + "/temp/"
            proc.StartInfo.FileName = "zlibtool.exe"
            proc.StartInfo.Arguments = "_dummy.bin -d"
            proc.StartInfo.WindowStyle = ProcessWindowStyle.Normal
            proc.Start()
            proc.WaitForExit()
            proc.Close()
            Dim proc1 As New Process
            proc1.StartInfo.WorkingDirectory = Application.StartupPath + "/temp/"
            proc1.StartInfo.FileName = "zlibtool.exe"
            proc1.StartInfo.Arguments = "_dummy1.bin -d"
            proc1.StartInfo.WindowStyle = ProcessWindowStyle.Normal
            proc1.Start()
            proc1.WaitForExit()
            proc1.Close()

            My.Computer.FileSystem.CopyFile(Application.StartupPath + "\temp\_dummy.bin.unzlib", Application.StartupPath + "\temp\_dummy_relink_camera1.bin", True)
            My.Computer.FileSystem.CopyFile(Application.StartupPath + "\temp\_dummy1.bin.unzlib", Application.StartupPath + "\temp\_dummy_relink_camera2.bin", True)
            relinkvb.dummy1 = System.IO.File.ReadAllBytes(Application.StartupPath + "\temp\_dummy_relink_camera1.bin")
            Dim _newdummy(0 To 1071) As Byte
            System.Buffer.BlockCopy(relinkvb.dummy1, 8 * 18, _newdummy, 0, _newdummy.Length)
            System.IO.File.WriteAllBytes(Application.StartupPath + "\temp\_relink_camera1.bin", _newdummy)

            relinkvb.dummy2 = System.IO.File.ReadAllBytes(Application.StartupPath + "\temp\_dummy_relink_camera2.bin")
            Dim _newdummy1(0 To 1071) As Byte
            System.Buffer.BlockCopy(relinkvb.dummy2, 8 * 18, _newdummy1, 0, _newdummy1.Length)
            System.IO.File.WriteAllBytes(Application.StartupPath + "\temp\_relink_camera2.bin", _newdummy1)

        End If
        ' The final relink files are copied under their plain names first, so the deletes below
        ' can remove every underscore-prefixed temporary file.
        My.Computer.FileSystem.CopyFile(Application.StartupPath + "\temp\_relink_camera1.bin", Application.StartupPath + "\temp\relink_camera1.bin", True)
        My.Computer.FileSystem.CopyFile(Application.StartupPath + "\temp\_relink_camera2.bin", Application.StartupPath + "\temp\relink_camera2.bin", True)
        ' The .unzlib files written by zlibtool.exe are not deleted here, so they stay in the temp
        ' folder.
        My.Computer.FileSystem.DeleteFile(Application.StartupPath + "\temp\_dummy.bin")
        My.Computer.FileSystem.DeleteFile(Application.StartupPath + "\temp\_dummy_relink_camera1.bin")
        My.Computer.FileSystem.DeleteFile(Application.StartupPath + "\temp\_dummy_relink_camera2.bin")
        My.Computer.FileSystem.DeleteFile(Application.StartupPath + "\temp\_dummy1.bin")
        My.Computer.FileSystem.DeleteFile(Application.StartupPath + "\temp\_relink_camera1.bin")
        My.Computer.FileSystem.DeleteFile(Application.StartupPath + "\temp\_relink_camera2.bin")
        Cinematic.ListViewCinematicExibition.Enabled = False
        ' The source file is not changed by this form. The message asks the user to save
        ' afterward.
        MessageBox.Show("Stadium relinked ..." & vbLf & "please save unnamed_184.bin", "Done...", MessageBoxButtons.OK)
        Me.Close()
    End Sub
End Class
