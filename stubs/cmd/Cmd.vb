' Stand-in for the Windows command interpreter (%ComSpec%). It runs the command line that follows
' /c from the working directory, on this process's own output, and exits with its exit code.
Module Cmd
    Function Main(ByVal args As String()) As Integer
        If args.Length < 2 OrElse args(0).ToLower() <> "/c" Then Return 1
        If Not System.IO.File.Exists(args(1)) Then
            Console.Error.WriteLine("'" & args(1) & "' is not recognized as an internal or external command.")
            Return 1
        End If
        Dim psi As New ProcessStartInfo(System.IO.Path.GetFullPath(args(1)), String.Join(" ", args, 2, args.Length - 2))
        psi.UseShellExecute = False
        Dim p As Process = Process.Start(psi)
        p.WaitForExit()
        Return p.ExitCode
    End Function
End Module
