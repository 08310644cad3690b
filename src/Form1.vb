' Builds a bootable disc image from a tree of files the user assembles in TreeCD, where folder
' nodes have Tag "Folder" and file nodes hold the full source path in Text. CurrentSize keeps a
' running byte total of the files, checked against MaxSize. The dialogs pick a .dol boot file, a
' temp folder and an ISO path, and CheckTemp, CheckISO and Check_Space check each for free space.
' btnGO_Click hides the form and runs Do_ISO on a worker thread, which copies everything into the
' temp folder, optionally pads it, extracts the tools from embedded resources and runs mkisofs.
' Progress appears as Status_Box steps made visible through Invoke, and the form is shown again
' when the run ends or a check fails.
Imports System.IO
Imports System.Threading.ThreadState
Imports System.Math
Imports System.Array

Public Class Form1
    ''' <summary>
    ''' Bytes per gibibyte (2^30), so free space divided by it can be compared with thresholds such
    ''' as 1.4 and 2.9.
    ''' </summary>
    Dim GB As Long = 1073741824
    ' The root of the system drive: "C:\" on Windows, "/" where SystemDirectory is empty.
    Dim tmpTempDrive As String = Path.GetPathRoot(Environment.SystemDirectory & Path.DirectorySeparatorChar)
    ''' <summary>
    ''' Check_Space compares this with tmpTempDrive, so both must hold a path root in the same form.
    ''' </summary>
    Dim tmpIsoDrive As String = tmpTempDrive
    Dim tmpDirAppend As String
    ''' <summary>
    ''' Characters rejected in new folder names and in the disc title.
    ''' </summary>
    Dim InvalidChars() As Char = {"\", "/", ":", "*", "?", "<", ">", "|"}

    ''' <summary>
    ''' CurrentSize is the byte total of all file nodes and must stay below MaxSize; SpaceLeft is
    ''' recomputed in Do_ISO to size the padding file.
    ''' </summary>
    Dim CurrentSize = 0, CurrentPt = 0, MaxSize = 1459978240, SpaceLeft = MaxSize
    ''' <summary>
    ''' The working directory at startup, where mkisofs.exe and cygwin1.dll are extracted and later
    ''' deleted.
    ''' </summary>
    Dim Current_Dir As String = Directory.GetCurrentDirectory()
    ''' <summary>
    ''' Replaced by a new Status_Box on each confirmed run in btnGO_Click.
    ''' </summary>
    Dim Dialog As New Status_Box
    ''' <summary>
    ''' Reset to 0 on each run; Copy_To_Temp and Copy_DOL each add 1 when done.
    ''' </summary>
    Dim Ready As Integer = 0

    Private Sub btnFiles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiles.Click
        fdAddFiles.ShowDialog()
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim Current_Node As TreeNode

        Current_Node = TreeCD.SelectedNode
        If Current_Node.Text = "Root" Then
            MsgBox("Cannot delete Root")
        Else
            ' Remove also drops every child node, so deleting a folder discards its whole subtree.
            Current_Node.Remove()
        End If

        ' The total is rebuilt from the root instead of subtracting, because the removed node may
        ' have been a folder holding many files.
        CurrentSize = 0
        Process_Node_Size(TreeCD.Nodes(0))
        Redraw_PB()
    End Sub

    Private Sub btnDOL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDOL.Click
        fdDOL.ShowDialog()

    End Sub

    Private Sub fdDOL_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles fdDOL.FileOk
        ' Any name ending in "dol" is accepted, with or without a dot; Do_ISO repeats the same
        ' test before building.
        If fdDOL.FileName.EndsWith("dol") = True Then
            txtDOL.Text = fdDOL.FileName
        Else : MsgBox("Please select a valid dol file")
        End If
    End Sub

    Private Sub btnTemp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTemp.Click

        Dim TDR As DialogResult

        TDR = fdTemp.ShowDialog()
        If TDR = DialogResult.OK Then
            CheckTemp()
        End If
    End Sub

    Private Sub btnISO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnISO.Click
        SaveISO.ShowDialog()
    End Sub

    Private Sub SaveISO_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles SaveISO.FileOk
        CheckISO()
    End Sub

    Private Function Check_Space() As Boolean
        Dim Drive As DriveInfo
        Dim Temp As Double


        ' When temp and ISO share a drive, both must fit at once, so 2.9 GB is required here
        ' instead of 1.4 GB for one target; for example, 3.0 GB free gives 0.1 and returns False.
        If tmpTempDrive = tmpIsoDrive Then
            Drive = My.Computer.FileSystem.GetDriveInfo(tmpTempDrive)
            ' Check_Space returns True when space is short. Only the drives are compared, so when
            ' temp and output are on different drives nothing is checked and False is returned.
            ' Temp is not rounded, so 2.4 GB free gives -0.5 and counts as short.
            Temp = Drive.TotalFreeSpace / GB - 2.9
            If Temp >= 0 Then
                Return False
            Else : Return True
            End If
        End If
    End Function

    Private Sub CheckTemp()
        Dim tDir, finalDir As String

        ' Append current date/time to end of directory name
        Dim BtwnPart1 As String = Date.Now.ToShortDateString
        Dim BtwnPart2 As String = Date.Now.ToShortTimeString
        ' Separators are replaced so the timestamp can be used as a folder name; for example, a
        ' time of 9:05 PM becomes 9.05.PM.
        BtwnPart1 = BtwnPart1.Replace("/", "-")
        BtwnPart2 = BtwnPart2.Replace(":", ".")
        BtwnPart2 = BtwnPart2.Replace(" ", ".")

        tmpDirAppend = BtwnPart1 & "." & BtwnPart2
        tDir = fdTemp.SelectedPath
        If Path.IsPathRooted(tDir) Then
            Dim Drive As DriveInfo
            Dim Temp As Double
            Try
                ' GetPathRoot keeps only the drive, "C:\" or "/". Paths that are not rooted are
                ' ignored entirely.
                Drive = My.Computer.FileSystem.GetDriveInfo(Path.GetPathRoot(tDir))
                ' A single target needs at least 1.4 GB free.
                Temp = Drive.TotalFreeSpace / GB - 1.4
                If Temp >= 0 Then
                    ' Set before Check_Space is called, because Check_Space reads this field; if
                    ' the check fails, it is put back to the root of the previous txtTemp path.
                    tmpTempDrive = Path.GetPathRoot(tDir)
                    If Check_Space() = True Then
                        MsgBox("Not Enough Free Space For ISO And Temp")
                        tmpTempDrive = Path.GetPathRoot(txtTemp.Text)
                        Exit Sub
                    Else
                        Dim TmpCnt As Integer = tDir.Length - 1
                        ' Avoids a doubled separator when a root such as "D:\" or "/" is picked.
                        If tDir(TmpCnt) = Path.DirectorySeparatorChar Then
                            finalDir = tDir & tmpDirAppend
                        Else : finalDir = tDir & Path.DirectorySeparatorChar & tmpDirAppend
                        End If

                        txtTemp.Text = finalDir
                    End If
                Else : MsgBox("Not enough free space on seleced device")
                End If
            Catch
                MsgBox("Drive Error, not ready/not accessible")
            End Try

        End If
    End Sub

    Private Sub CheckISO()
        Dim tIso As String

        tIso = SaveISO.FileName

        If Path.IsPathRooted(tIso) Then
            Dim Drive As DriveInfo
            Dim Temp As Double
            Try
                Drive = My.Computer.FileSystem.GetDriveInfo(Path.GetPathRoot(tIso))
                Temp = Drive.TotalFreeSpace / GB - 1.4
                If Temp >= 0 Then
                    ' As in CheckTemp, the field is updated before Check_Space and restored from
                    ' txtISO on failure.
                    tmpIsoDrive = Path.GetPathRoot(tIso)
                    If Check_Space() = True Then
                        MsgBox("Not Enough Free Space For ISO And Temp")
                        tmpIsoDrive = Path.GetPathRoot(txtISO.Text)
                        Exit Sub
                    Else
                        ' The EndsWith test is case-sensitive, so "disc.ISO" becomes
                        ' "disc.ISO.iso".
                        If tIso.EndsWith("iso") = True Then txtISO.Text = tIso Else txtISO.Text = tIso & ".iso"
                    End If
                Else : MsgBox("Not enough free space on seleced device")
                End If
            Catch
                MsgBox("Drive Error, not ready/not accessible")
            End Try
        End If

    End Sub

    Private Sub btnGO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGO.Click
        Ready = 0
        Dim show_it As MsgBoxResult
        ' A new thread per click, so each run of Do_ISO uses its own thread object.
        Dim IsoThread As New Threading.Thread(AddressOf Do_ISO)
        Dim X1, y1 As Integer

        show_it = MsgBox("Continue? May take from 3 minutes to 10 minutes, do not interupt process", MsgBoxStyle.YesNo, "Continue?")
        If show_it = MsgBoxResult.Yes Then

            MsgBox("Screen may freeze, do not close")
            Dialog = New Status_Box
            Dialog.Show()
            ' Centres the status box roughly, offsetting the screen midpoint by 100 pixels in each
            ' direction.
            X1 = My.Computer.Screen.WorkingArea.Width / 2 - 100
            y1 = My.Computer.Screen.WorkingArea.Height / 2 - 100
            Dialog.SetDesktopLocation(X1, y1)
            Me.Hide()
            ' Do_ISO runs off the UI thread and is responsible for showing this form again.
            IsoThread.Start()
        Else : MsgBox("Canceled")
        End If
    End Sub

    Private Sub fdAddFiles_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles fdAddFiles.FileOk

        Dim pathName As String
        Dim treeAddNode As TreeNode
        ' Files are added to the selected folder, or to the folder containing a selected file;
        ' Form1_Load selects the top node so there is always a selection.
        If TreeCD.SelectedNode.Tag = "Folder" Then
            treeAddNode = TreeCD.SelectedNode
        Else
            treeAddNode = TreeCD.SelectedNode.Parent
        End If
        For Each pathName In fdAddFiles.FileNames
            Dim Fcount As Integer = 0
            Dim checkName As String
            Dim Dup As Integer = 0
            Dim Ncount As Integer = treeAddNode.Nodes.Count

            ' Check for duplicate file names in this folder
            For Fcount = 0 To Ncount - 1
                checkName = treeAddNode.Nodes(Fcount).Text
                ' Names are compared, not full source paths, because both would be copied to the
                ' same file in this folder.
                If Path.GetFileName(checkName) = Path.GetFileName(pathName) Then
                    Dup += 1
                End If
            Next
            If Dup > 0 Then
                MsgBox(pathName & " is already in this directory")
            Else
                Dim tFileInfo As System.IO.FileInfo = My.Computer.FileSystem.GetFileInfo(pathName)
                ' The test is strict, so a file that would leave exactly 0 bytes is rejected; with
                ' CurrentSize 1,400,000,000, a 59,978,240-byte file gives 0 and is refused.
                If MaxSize - (CurrentSize + tFileInfo.Length) > 0 Then
                    ' Everything OK, add node
                    Dim newChildNode As New TreeNode
                    ' The full source path is stored in Text; Process_Node and Process_Node_Size
                    ' later read it to copy and size the file.
                    newChildNode.Text = pathName
                    newChildNode.Tag = "File"
                    treeAddNode.Nodes.Add(newChildNode)
                    CurrentSize += tFileInfo.Length
                    Redraw_PB()
                Else ' file too big
                    MsgBox("File " & pathName & " is too large to be added to image")
                End If
            End If
        Next

    End Sub

    Private Sub btnFolders_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFolders.Click
        Dim treeAddNode As TreeNode
        Dim newNode As New TreeNode
        Dim treeNodeName As String

        If TreeCD.SelectedNode.Tag = "Folder" Then
            treeAddNode = TreeCD.SelectedNode
        Else
            treeAddNode = TreeCD.SelectedNode.Parent
        End If

        treeNodeName = InputBox("Enter folder name to add under folder named " & treeAddNode.Text, "Enter name", "New_Folder")

        ' InputBox returns an empty string on Cancel, so nothing is added then.
        If treeNodeName.Length >= 1 Then
            If treeNodeName.IndexOfAny(InvalidChars) > -1 Then
                MsgBox("Invalid Entry")
            Else
                Dim Fcount As Integer = 0
                Dim checkName As String
                Dim Dup As Integer = 0
                Dim Ncount As Integer = treeAddNode.Nodes.Count

                ' Check for duplicate node names in this folder
                For Fcount = 0 To Ncount - 1
                    checkName = treeAddNode.Nodes.Item(Fcount).Text
                    ' GetFileName reduces file nodes' full paths to their names, while folder
                    ' names pass through unchanged, so a folder cannot share a name with a file or
                    ' folder at the same level.
                    If Path.GetFileName(checkName) = treeNodeName Then
                        Dup += 1
                    End If
                Next
                If Dup > 0 Then
                    MsgBox(treeNodeName & " is already in this directory")
                Else
                    With newNode
                        .Text = treeNodeName
                        .Tag = "Folder"
                    End With
                    treeAddNode.Nodes.Add(newNode)
                End If
            End If
        End If

    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Selects the top node at startup, because the add handlers read SelectedNode.Tag.
        TreeCD.SelectedNode = TreeCD.TopNode
        Dim BtwnPart1 As String = Date.Now.ToShortDateString
        Dim BtwnPart2 As String = Date.Now.ToShortTimeString
        BtwnPart1 = BtwnPart1.Replace("/", "-")
        BtwnPart2 = BtwnPart2.Replace(":", ".")
        BtwnPart2 = BtwnPart2.Replace(" ", ".")

        tmpDirAppend = BtwnPart1 & "." & BtwnPart2
        ' Each session defaults to a fresh timestamped folder under Temp, and to BootImage.iso, at
        ' the root of the system drive.
        txtTemp.Text = Path.Combine(tmpTempDrive, "Temp", tmpDirAppend)
        txtISO.Text = Path.Combine(tmpIsoDrive, "BootImage.iso")

    End Sub


    Private Sub Copy_To_Temp()
        Dim Dest = txtTemp.Text
        Process_Node(TreeCD.Nodes(0), Dest)
        ' Status_Box controls are touched only through Invoke, because this runs on the worker
        ' thread.
        Invoke(New MethodInvoker(Sub() Dialog.Step2.Visible = True))
        Ready += 1
    End Sub

    ''' <summary>
    ''' The Current_Dir parameter hides the form's field of the same name, so reassigning it here
    ''' affects only this call and its recursion. Root maps to the destination itself, and every
    ''' other folder node gets a subdirectory named after its Text. Copies overwrite existing files.
    ''' </summary>
    Private Sub Process_Node(ByVal Parent_Node As TreeNode, ByVal Current_Dir As String)
        Dim NodeCount As Integer = Parent_Node.Nodes.Count - 1
        Dim Source_File, File_Name As String

        If Parent_Node.Text = "Root" Then
            My.Computer.FileSystem.CreateDirectory(Current_Dir)
        Else
            My.Computer.FileSystem.CreateDirectory(Path.Combine(Current_Dir, Parent_Node.Text))
            Current_Dir = Path.Combine(Current_Dir, Parent_Node.Text)
        End If

        For i = 0 To NodeCount
            If Parent_Node.Nodes.Item(i).Tag = "Folder" Then
                Process_Node(Parent_Node.Nodes.Item(i), Current_Dir)
            Else
                Source_File = Parent_Node.Nodes.Item(i).Text
                ' The leading separator is kept, so "C:\a\b.bin" gives "\b.bin" and "/a/b.bin" gives
                ' "/b.bin", which can be appended directly to Current_Dir.
                File_Name = Source_File.Remove(0, Source_File.LastIndexOf(Path.DirectorySeparatorChar))
                ' For example, node "C:\a\b.bin" under folder "x" with destination "D:\T" is
                ' copied to "D:\T\x\b.bin".
                My.Computer.FileSystem.CopyFile(Parent_Node.Nodes.Item(i).Text, Current_Dir & File_Name, True)
            End If
        Next
    End Sub

    Private Sub Form1_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown

    End Sub

    ''' <summary>
    ''' Adds to CurrentSize instead of setting it, so callers set CurrentSize to 0 before walking
    ''' from the root.
    ''' </summary>
    Private Sub Process_Node_Size(ByVal Parent_Node As TreeNode)

        Dim NodeCount As Integer = Parent_Node.Nodes.Count - 1
        Dim tmpFileInfo As IO.FileInfo

        For i = 0 To NodeCount
            If Parent_Node.Nodes.Item(i).Tag = "Folder" Then
                Process_Node_Size(Parent_Node.Nodes.Item(i))
            Else
                tmpFileInfo = My.Computer.FileSystem.GetFileInfo(Parent_Node.Nodes.Item(i).Text)
                CurrentSize += tmpFileInfo.Length
            End If
        Next

    End Sub

    Private Sub Redraw_PB()
        ' CInt requires the byte total to fit in an Integer, which the MaxSize cap keeps it
        ' within.
        PBData.Value = CInt(CurrentSize)
        PBData.Refresh()
    End Sub

    Private Sub Copy_DOL()
        ' Copied under the fixed name bootldr.dol, which the mkisofs -b option in Do_ISO refers
        ' to.
        My.Computer.FileSystem.CopyFile(txtDOL.Text, Path.Combine(txtTemp.Text, "bootldr.dol"), True)
        Invoke(New MethodInvoker(Sub() Dialog.Step3.Visible = True))
        Ready += 1

    End Sub

    Private Sub Extract_Bin(ByVal File_Name As String, ByVal Destination As String)
        Dim ResourceReader As System.IO.StreamReader
        ' Resource names are the assembly's prefix followed by File_Name, so the files must be
        ' embedded under those exact names.
        ResourceReader = New IO.StreamReader(System.Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream("GC_Bootable_Disc_GUI." & File_Name))
        Try
            ' LastIndex is the inclusive bound, so ExeBin is exactly as long as the resource.
            Dim LastIndex As Integer = ResourceReader.BaseStream.Length - 1
            Dim ExeBin(LastIndex) As Byte
            ResourceReader.BaseStream.Read(ExeBin, 0, _
               LastIndex + 1)
            ' Append is False, so an existing file at Destination is replaced.
            My.Computer.FileSystem.WriteAllBytes(Destination, ExeBin, False)
        Finally
            ResourceReader.Close()
        End Try
        ResourceReader = Nothing


    End Sub

    ''' <summary>
    ''' Busy-waits on the millisecond part of the clock, capped at 950. Starting at 300 ms with wait
    ''' 200, it spins until 500 ms; starting at 900 ms, the target 1100 is capped to 950.
    ''' </summary>
    Private Sub TimeMe(ByVal wait As Integer)
        Dim NextMill As Integer
        Dim Mill As Date = Date.Now

        NextMill = wait + Mill.Millisecond
        If NextMill > 950 Then NextMill = 950
        Do
            Mill = Date.Now
        Loop While NextMill > Mill.Millisecond
    End Sub

    Private Sub Do_ISO()


        ' Each check below runs before any file is written. On failure, it shows the form again,
        ' closes the status box and returns.
        If txtDOL.Text.EndsWith("dol") = True Then
        Else : Invoke(New MethodInvoker(Sub() MsgBox("Please select a valid dol file")))
            Invoke(New MethodInvoker(AddressOf Me.Show))
            Invoke(New MethodInvoker(AddressOf Dialog.Close))
            Exit Sub
        End If

        If Check_Space() = True Then
            Invoke(New MethodInvoker(Sub() MsgBox("Not Enough Space on current device for Temp and ISO")))
            Invoke(New MethodInvoker(AddressOf Me.Show))
            Invoke(New MethodInvoker(AddressOf Dialog.Close))
            Exit Sub
        End If

        ' The title is placed between single quotes in the mkisofs command, so quote characters
        ' are rejected along with InvalidChars.
        If txtTitle.Text.IndexOfAny(InvalidChars) > -1 OrElse txtTitle.Text.IndexOfAny(New Char() {"'"c, """"c}) > -1 Then
            Invoke(New MethodInvoker(Sub() MsgBox("Invalid entry in Title of disc")))
            Invoke(New MethodInvoker(AddressOf Me.Show))
            Invoke(New MethodInvoker(AddressOf Dialog.Close))
            Exit Sub
        End If

        Invoke(New MethodInvoker(Sub() Dialog.Step1.Visible = True))

        Copy_To_Temp()
        Copy_DOL()
        Invoke(New MethodInvoker(AddressOf Dialog.Refresh))
        If chkSize.Checked = True Then
            ' When padding is chosen, the total is recomputed and the padding fills the rest of
            ' MaxSize after the dol, 32768 bytes and another 10,000,000. With files of
            ' 1,000,000,000 bytes and a 1,000,000-byte dol, the padding is 448,945,472 bytes.
            CurrentSize = 0 : Process_Node_Size(TreeCD.Nodes(0))
            SpaceLeft = (MaxSize - CurrentSize)
            Dim tmpFileInfo As IO.FileInfo = My.Computer.FileSystem.GetFileInfo(Path.Combine(txtTemp.Text, "bootldr.dol"))
            SpaceLeft = SpaceLeft - tmpFileInfo.Length - 32768 - 10000000
            If SpaceLeft > 1024 Then Make_dummy(SpaceLeft, Path.Combine(txtTemp.Text, "!!!.dum"))
        End If


        Invoke(New MethodInvoker(Sub() Dialog.Step8.Visible = True))
        Invoke(New MethodInvoker(AddressOf Dialog.Refresh))

        Extract_Bin("mkisofs.exe", Path.Combine(Current_Dir, "mkisofs.exe"))
        Extract_Bin("cygwin1.dll", Path.Combine(Current_Dir, "cygwin1.dll"))

        Invoke(New MethodInvoker(Sub() Dialog.Step4.Visible = True))
        Invoke(New MethodInvoker(AddressOf Dialog.Refresh))
        Extract_Bin("gbi.hdr", Path.Combine(txtTemp.Text, "gbi.hdr"))
        Invoke(New MethodInvoker(Sub() Dialog.Step5.Visible = True))
        Invoke(New MethodInvoker(AddressOf Dialog.Refresh))
        TimeMe(200)
        ' Shell waits for mkisofs to exit before returning, so the temp folder is not deleted
        ' while the image is being built. The options add Rock Ridge and Joliet names, set the
        ' title as volume ID, use gbi.hdr as the system area and bootldr.dol as a no-emulation
        ' boot file.
        Shell("""" & Path.Combine(Current_Dir, "mkisofs.exe") & """ -R -J -V '" & txtTitle.Text & "' -G """ & Path.Combine(txtTemp.Text, "gbi.hdr") & """ -no-emul-boot -b bootldr.dol -o """ & txtISO.Text & """ """ & txtTemp.Text & """", vbHide, True)

        Invoke(New MethodInvoker(Sub() Dialog.Step6.Visible = True))
        Invoke(New MethodInvoker(AddressOf Dialog.Refresh))
        TimeMe(200)
        ' Temp deletion is optional and happens only after the image is written.
        If chkTemp.Checked = True Then My.Computer.FileSystem.DeleteDirectory(txtTemp.Text, FileIO.DeleteDirectoryOption.DeleteAllContents)
        Invoke(New MethodInvoker(Sub() Dialog.Step7.Visible = True))
        Invoke(New MethodInvoker(AddressOf Dialog.Refresh))
        TimeMe(200)
        Invoke(New MethodInvoker(Sub() Dialog.Button1.Visible = True))
        TimeMe(200)
        ' The tools are removed from the working directory only after mkisofs has finished.
        My.Computer.FileSystem.DeleteFile(Path.Combine(Current_Dir, "mkisofs.exe"))
        My.Computer.FileSystem.DeleteFile(Path.Combine(Current_Dir, "cygwin1.dll"))
        Invoke(New MethodInvoker(AddressOf Me.Show))
        Invoke(New MethodInvoker(Sub() MsgBox("DONE!")))
        Invoke(New MethodInvoker(AddressOf Dialog.Close))

    End Sub

    ''' <summary>
    ''' Writes one buffer over and over, appending to the named file. The count is Size/5120 plus
    ''' 10, rounded to an Integer. Each write appends the whole 5121-byte array, whose last element
    ''' stays 0. For Size 1,048,576 this gives 215 writes, or 1,101,015 bytes.
    ''' </summary>
    Private Sub Make_dummy(ByVal Size As Integer, ByVal Name As String)
        Dim Temp(5120) As Byte
        Dim ByteFill As Byte = 99
        Dim myCount As Integer = (Size / 5120) + 10
        Dim index As Integer = 0

        Do Until index = 5120
            Temp(index) = ByteFill
            index += 1
        Loop
        For index = 0 To myCount - 1
            My.Computer.FileSystem.WriteAllBytes(Name, Temp, True)
        Next

    End Sub

End Class
