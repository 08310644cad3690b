' Stand-in for the Windows build of mkisofs that Do_ISO writes out and runs: it hands its
' arguments on to Debian's genisoimage, which builds the image, and ends with its exit code.
Module Program

    Function Main(ByVal args As String()) As Integer
        ' Do_ISO puts the disc title in single quotes, which the Windows program's own command
        ' line parsing groups. Here 'New Disc' arrives as 'New and Disc', so a single-quoted run is
        ' joined back into one argument, without the quotes.
        Dim Arguments As New List(Of String)
        Dim Quoted As String = Nothing
        For Each Arg As String In args
            If Quoted IsNot Nothing Then
                Quoted &= " " & Arg
            ElseIf Arg.StartsWith("'") Then
                Quoted = Arg
            Else
                Arguments.Add(Arg)
            End If
            If Quoted IsNot Nothing AndAlso Quoted.Length > 1 AndAlso Quoted.EndsWith("'") Then
                Arguments.Add(Quoted.Substring(1, Quoted.Length - 2))
                Quoted = Nothing
            End If
        Next
        If Quoted IsNot Nothing Then Arguments.Add(Quoted)

        Dim Info As New ProcessStartInfo("genisoimage", String.Join(" ", Arguments.Select(Function(A) """" & A & """")))
        Info.UseShellExecute = False
        Using Builder As Process = Process.Start(Info)
            Builder.WaitForExit()
            Return Builder.ExitCode
        End Using
    End Function

End Module
