Imports System.IO
Imports System.Reflection
Imports GC_Bootable_Disc_GUI

Public Class MakeIsoTests

    ''' <summary>
    ''' Runs isoinfo and returns its standard output, which is read fully before waiting so that a
    ''' full pipe cannot stall the exit.
    ''' </summary>
    Private Shared Function Isoinfo(ByVal Args As String) As String
        Dim Info As New ProcessStartInfo("isoinfo", Args) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using Run = Process.Start(Info)
            Dim Text = Run.StandardOutput.ReadToEnd()
            Run.WaitForExit()
            Return Text
        End Using
    End Function

    ' Clicks MAKE ISO!, says Yes, and pumps the UI thread until Do_ISO has closed the status box.
    Private Shared Function MakeIso(ByVal Main As Form1) As List(Of String)
        Dim Dialog = GetType(Form1).GetField("Dialog", BindingFlags.NonPublic Or BindingFlags.Instance)
        Return Answer(
            Sub()
                Main.btnGO.PerformClick()
                ' The 60-second limit ends the wait if the box never closes, so a failed build
                ' fails the test instead of hanging it; DoEvents lets Answer's timer and the
                ' form's events run.
                Dim Until = Date.Now.AddSeconds(60)
                Do Until CType(Dialog.GetValue(Main), Form).IsDisposed OrElse Date.Now > Until
                    Application.DoEvents()
                    Threading.Thread.Sleep(10)
                Loop
            End Sub, Result:=DialogResult.Yes)
    End Function

    <Fact>
    Sub MakesTheImage()
        Dim Work = Scratch()
        Dim Iso = Path.Combine(Work, "out.iso"), TempDir As String
        File.WriteAllText(Path.Combine(Work, "a.txt"), "alpha")
        File.WriteAllText(Path.Combine(Work, "b.txt"), "beta")
        ' 4096 zero bytes are enough for a file named .dol to be picked.
        File.WriteAllBytes(Path.Combine(Work, "boot.dol"), New Byte(4095) {})
        ' As under a debugger: a control touched from the build's thread throws.
        Control.CheckForIllegalCrossThreadCalls = True
        Using Main As New Form1
            Main.Show()
            Main.chkSize.Checked = False
            Main.fdTemp.SelectedPath = Work
            Pick(Main, "CheckTemp")
            ' The numbered temp path is kept so the end of the test can check that the build
            ' removed it.
            TempDir = Main.txtTemp.Text
            Main.SaveISO.FileName = Iso
            Pick(Main, "SaveISO_FileOk")
            AddFile(Main, Path.Combine(Work, "a.txt"))
            AddFolder(Main, "Sub")
            Main.TreeCD.SelectedNode = Main.TreeCD.Nodes(0).Nodes(1)
            AddFile(Main, Path.Combine(Work, "b.txt"))

            ' No .dol has been chosen yet, so the build stops with this message.
            Assert.Contains("Please select a valid dol file", MakeIso(Main))
            Main.fdDOL.FileName = Path.Combine(Work, "boot.dol")
            Pick(Main, "fdDOL_FileOk")
            Main.txtTitle.Text = "It's"
            Assert.Contains("Invalid entry in Title of disc", MakeIso(Main))
            ' Neither refused build wrote the image.
            Assert.False(File.Exists(Iso))

            Main.txtTitle.Text = "My Disc"
            ' Scrolled down: the whole tree is still built, from Root.
            ScrollDown(Main)
            Assert.Contains("DONE!", MakeIso(Main))
            Assert.True(Main.Visible)
        End Using
        ' The flag is shared by every form, so it is set back before the next test.
        Control.CheckForIllegalCrossThreadCalls = False
        ' The title given becomes the volume id.
        Assert.Contains("Volume id: My Disc", Isoinfo("-d -i """ & Iso & """"))
        ' -R lists Rock Ridge names, so tree folders show as paths and the boot file shows as
        ' /bootldr.dol.
        Dim Files = Isoinfo("-f -R -i """ & Iso & """")
        For Each Name In {"/a.txt", "/Sub/b.txt", "/bootldr.dol"}
            Assert.Contains(Name, Files)
        Next
        ' The build removes its temp folder and the helper files it wrote into the current
        ' directory.
        Assert.False(Directory.Exists(TempDir))
        Assert.False(File.Exists(Path.Combine(Directory.GetCurrentDirectory(), "mkisofs.exe")))
        Assert.False(File.Exists(Path.Combine(Directory.GetCurrentDirectory(), "cygwin1.dll")))
        Directory.Delete(Work, True)
    End Sub

End Class
