Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Answers the modal boxes (MsgBox, InputBox) that a job opens, from a timer, so that no test waits
' on a person, and keeps the text of each message box that it closes. Calls the handlers that the
' file and folder dialogs would call once a pick is made.
Module Boxes

    Function Answer(ByVal Job As Action, Optional ByVal Reply As String = Nothing, Optional ByVal Result As DialogResult = DialogResult.OK) As List(Of String)
        Dim Seen As New List(Of String)
        Dim Tick As New Timer With {.Interval = 50}
        AddHandler Tick.Tick, Sub() CloseBoxes(Seen, Reply, Result)
        Tick.Start()
        Try
            Job()
        Finally
            Tick.Stop()
        End Try
        Return Seen
    End Function

    Private Sub CloseBoxes(ByVal Seen As List(Of String), ByVal Reply As String, ByVal Result As DialogResult)
        For Each Box As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Box.Modal AndAlso Not Box.Disposing Then
                Box.BeginInvoke(New MethodInvoker(
                    Sub()
                        Dim Text = Box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                        If Text IsNot Nothing Then SyncLock Seen : Seen.Add(Text.GetValue(Box)) : End SyncLock
                        For Each Entry In Box.Controls.OfType(Of TextBox)()
                            Entry.Text = Reply
                        Next
                        Box.DialogResult = Result
                    End Sub))
            End If
        Next
    End Sub

    ' Runs a private member of the form: the FileOk handlers take (sender, CancelEventArgs).
    Function Pick(ByVal Main As Object, ByVal Handler As String) As List(Of String)
        Dim Method = Main.GetType().GetMethod(Handler, BindingFlags.NonPublic Or BindingFlags.Instance)
        Dim Args = If(Method.GetParameters().Length = 0, Nothing, New Object() {Nothing, New ComponentModel.CancelEventArgs})
        Return Answer(Sub() Method.Invoke(Main, Args))
    End Function

    Function AddFile(ByVal Main As GC_Bootable_Disc_GUI.Form1, ByVal Name As String) As List(Of String)
        Main.fdAddFiles.FileName = Name
        Return Pick(Main, "fdAddFiles_FileOk")
    End Function

    ' Add Folder, with Name typed into the InputBox.
    Function AddFolder(ByVal Main As GC_Bootable_Disc_GUI.Form1, ByVal Name As String) As List(Of String)
        Return Answer(Sub() Main.btnFolders.PerformClick(), Name)
    End Function

    ' Adds nine folders under Root, so that the tree scrolls, and scrolls it down to the last.
    Sub ScrollDown(ByVal Main As GC_Bootable_Disc_GUI.Form1)
        Dim Root = Main.TreeCD.Nodes(0)
        Main.TreeCD.SelectedNode = Root
        For Each Name In {"F1", "F2", "F3", "F4", "F5", "F6", "F7", "F8", "F9"}
            AddFolder(Main, Name)
        Next
        Main.TreeCD.TopNode = Root.LastNode
    End Sub

    ' A new empty folder under the system's temp folder.
    Function Scratch() As String
        Dim Work = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(Work)
        Return Work
    End Function

End Module
