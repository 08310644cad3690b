Imports System.IO
Imports System.Text.RegularExpressions
Imports GC_Bootable_Disc_GUI

Public Class Form1Tests

    <Fact>
    Sub Opens()
        Using Main As New Form1
            Main.Show()
            Assert.Equal("Bootable Disc Maker .01", Main.Text)
            Assert.Equal("Root", Main.TreeCD.Nodes(0).Text)
            Assert.Equal("Folder", Main.TreeCD.Nodes(0).Tag)
            Assert.Matches("Temp.\d+-\d+-\d+\.", Main.txtTemp.Text)
        End Using
    End Sub

    <Fact>
    Sub AddFiles()
        ' Each name comes from the same scratch folder except Other, which shares a.txt's name but
        ' sits in a second scratch folder.
        Dim Work = Scratch(), A = Path.Combine(Work, "a.txt"), B = Path.Combine(Work, "b.txt"), Big = Path.Combine(Work, "big.bin")
        Dim Other = Path.Combine(Scratch(), "a.txt")
        File.WriteAllText(A, "alpha")
        File.WriteAllText(Other, "other")
        File.WriteAllText(B, "beta")
        ' SetLength gives big.bin its length without writing any bytes, so the test gets a file
        ' that the form rejects as too large.
        Using Sparse As New FileStream(Big, FileMode.Create)
            Sparse.SetLength(1459978240 - 9)
        End Using
        Using Main As New Form1
            Main.Show()
            Dim Root = Main.TreeCD.Nodes(0)
            AddFile(Main, A)
            AddFile(Main, B)
            Assert.Equal({A, B}, Root.Nodes.Cast(Of TreeNode).Select(Function(N) N.Text))
            Assert.Equal("File", Root.Nodes(1).Tag)
            ' The bar holds the summed file sizes: "alpha" is 5 bytes and "beta" is 4, so 5 + 4 =
            ' 9.
            Assert.Equal(9, Main.PBData.Value)

            ' With a file selected, the pick goes beside it, where it is already.
            Main.TreeCD.SelectedNode = Root.Nodes(0)
            ' Each rejected pick returns exactly one message box text and adds no node.
            Assert.Equal({A & " is already in this directory"}, AddFile(Main, A))
            ' The same name from another folder would overwrite it in the image.
            Assert.Equal({Other & " is already in this directory"}, AddFile(Main, Other))
            Assert.Equal({"File " & Big & " is too large to be added to image"}, AddFile(Main, Big))

            ' With a.txt still selected, Data goes beside it in Root, so it becomes Root.Nodes(2).
            AddFolder(Main, "Data")
            Main.TreeCD.SelectedNode = Root.Nodes(2)
            ' Inside another folder the same file is allowed, so no box opens.
            Assert.Empty(AddFile(Main, A))
            Assert.Equal(A, Root.Nodes(2).Nodes(0).Text)
            ' Three children means none of the rejected picks left a node behind.
            Assert.Equal(3, Root.Nodes.Count)
            ' The second copy of a.txt counts again: 9 + 5 = 14.
            Assert.Equal(14, Main.PBData.Value)
        End Using
        Directory.Delete(Work, True)
        ' Other lives in its own scratch folder, which is removed through its parent path.
        Directory.Delete(Path.GetDirectoryName(Other), True)
    End Sub

    <Fact>
    Sub AddFolders()
        Using Main As New Form1
            Main.Show()
            Dim Root = Main.TreeCD.Nodes(0)
            AddFolder(Main, "Data")
            Assert.Equal("Data", Root.Nodes(0).Text)
            Assert.Equal("Folder", Root.Nodes(0).Tag)
            Assert.Equal({"Invalid Entry"}, AddFolder(Main, "Bad:Name"))
            Assert.Equal({"Data is already in this directory"}, AddFolder(Main, "Data"))
            ' Cancel on the InputBox adds no folder, even though a name is typed.
            Answer(Sub() Main.btnFolders.PerformClick(), "Cancelled", DialogResult.Cancel)
            Assert.Equal(1, Root.Nodes.Count)

            Main.TreeCD.SelectedNode = Root.Nodes(0)
            AddFolder(Main, "Inner")
            Assert.Equal("Inner", Root.Nodes(0).Nodes(0).Text)
            ' With a file selected, the folder goes beside it.
            AddFile(Main, GetType(Form1Tests).Assembly.Location)
            Main.TreeCD.SelectedNode = Root.Nodes(0).Nodes(1)
            AddFolder(Main, "Beside")
            Assert.Equal("Beside", Root.Nodes(0).Nodes(2).Text)
            ' A folder is refused when its name matches a file's bare name, even though a file
            ' node shows its full path.
            Assert.Equal({"GCBootableDiscGUI.Tests.dll is already in this directory"}, AddFolder(Main, "GCBootableDiscGUI.Tests.dll"))
        End Using
    End Sub

    <Fact>
    Sub DeleteSelected()
        Dim Work = Scratch(), A = Path.Combine(Work, "a.txt"), B = Path.Combine(Work, "b.txt")
        File.WriteAllText(A, "alpha")
        File.WriteAllText(B, "beta")
        Using Main As New Form1
            Main.Show()
            Dim Root = Main.TreeCD.Nodes(0)
            ' With no other node chosen, Delete targets Root and refuses with one box.
            Assert.Equal({"Cannot delete Root"}, Answer(Sub() Main.btnDelete.PerformClick()))
            AddFile(Main, A)
            AddFolder(Main, "Data")
            Main.TreeCD.SelectedNode = Root.Nodes(1)
            AddFile(Main, A)
            AddFile(Main, B)
            ' a.txt at Root plus a.txt and b.txt in Data gives 5 + 5 + 4 = 14.
            Assert.Equal(14, Main.PBData.Value)

            ' Scrolled down: the whole tree is still summed, from Root.
            ScrollDown(Main)
            Main.TreeCD.SelectedNode = Root.Nodes(1)
            Main.btnDelete.PerformClick()
            ' Root held a.txt, Data and F1 to F9, which is eleven nodes; deleting Data leaves ten.
            Assert.Equal(10, Root.Nodes.Count)
            ' Data's 9 bytes leave with it: 14 - 9 = 5.
            Assert.Equal(5, Main.PBData.Value)
        End Using
        Directory.Delete(Work, True)
    End Sub

    <Fact>
    Sub BootDol()
        Using Main As New Form1
            Main.Show()
            Dim Prompt = Main.txtDOL.Text
            Main.fdDOL.FileName = Path.Combine(Path.GetTempPath(), "notes.txt")
            ' A name not ending in .dol is refused with one box and leaves the prompt text
            ' unchanged.
            Assert.Equal({"Please select a valid dol file"}, Pick(Main, "fdDOL_FileOk"))
            Assert.Equal(Prompt, Main.txtDOL.Text)
            Main.fdDOL.FileName = Path.Combine(Path.GetTempPath(), "game.dol")
            Pick(Main, "fdDOL_FileOk")
            Assert.Equal(Main.fdDOL.FileName, Main.txtDOL.Text)
        End Using
    End Sub

    <Fact>
    Sub ChangeTempDirectory()
        Dim Work = Scratch()
        Using Main As New Form1
            Main.Show()
            Main.fdTemp.SelectedPath = Work
            Pick(Main, "CheckTemp")
            ' The temp path is the picked folder, one separator, then a single numbered name with
            ' no further folders.
            Assert.Matches("^" & Regex.Escape(Work & Path.DirectorySeparatorChar) & "\d+-\d+-\d+\.[^/]+$", Main.txtTemp.Text)
            Main.fdTemp.SelectedPath = Path.GetPathRoot(Work)
            Pick(Main, "CheckTemp")
            ' At the filesystem root the separator is not doubled, so the path is / followed by
            ' the name.
            Assert.Matches("^/\d+-\d+-\d+\.[^/]+$", Main.txtTemp.Text)
        End Using
        Directory.Delete(Work)
    End Sub

    <Fact>
    Sub ChangeOutputFile()
        Dim Work = Scratch()
        Using Main As New Form1
            Main.Show()
            Main.SaveISO.FileName = Path.Combine(Work, "out")
            Pick(Main, "SaveISO_FileOk")
            ' A name without .iso gets the extension appended.
            Assert.Equal(Path.Combine(Work, "out.iso"), Main.txtISO.Text)
            Main.SaveISO.FileName = Path.Combine(Work, "kept.iso")
            Pick(Main, "SaveISO_FileOk")
            ' A name already ending in .iso is kept unchanged.
            Assert.Equal(Path.Combine(Work, "kept.iso"), Main.txtISO.Text)
        End Using
        Directory.Delete(Work)
    End Sub

End Class
