''' <summary>
''' Console tool that replaces the miTweak-XP executable in the current directory with a copy staged
''' in the Windows Temp folder. Main checks that at least one command-line argument was given and
''' that the staged file exists. Only then does it call PerformUpdates, which may back up the
''' current executable, copies the staged file over it, deletes the staged file and ends the
''' process.
''' </summary>
Module modUpdater
    Dim args As String() = System.Environment.GetCommandLineArgs
    Dim SystemRoot As String = System.Environment.ExpandEnvironmentVariables("%SystemRoot%")

    Sub Main()
        ' GetCommandLineArgs puts the program path at index 0, so a length under 2 means no
        ' argument was passed.
        If args.Length < 2 Then
            Console.WriteLine("This application cannot be run alone, it must be run within miTweak-XP updater.")
            System.Threading.Thread.Sleep(2000)
            End
        ElseIf Dir(SystemRoot & "\Temp\miTweak-XP.exe.tmp") = "" Then
            Console.WriteLine("The update file was not found.  Please re-run update again!")
            System.Threading.Thread.Sleep(2000)
            End
        Else
            PerformUpdates()
        End If
    End Sub

    Private Sub PerformUpdates()
        ' Only the exact lowercase argument "backup" keeps the old executable as ".orig"; any
        ' other argument skips the backup.
        If args(1).ToString = "backup" Then
            If Dir(CurDir() & "\miTweak-XP.exe") = "" Then
                Console.WriteLine("Update could not find the original file.")
                System.Threading.Thread.Sleep(2000)
            Else
                FileCopy(CurDir() & "\miTweak-XP.exe", CurDir() & "\miTweak-XP.exe.orig")
            End If
        End If

        FileCopy(SystemRoot & "\Temp\miTweak-XP.exe.tmp", CurDir() & "\miTweak-XP.exe")
        ' The staged file is deleted only after the copy succeeds, because a failing FileCopy
        ' raises an error before this line.
        Kill(SystemRoot & "\Temp\miTweak-XP.exe.tmp")
        Console.WriteLine("Update successful, you can now run new version of miTweak-XP.")
        System.Threading.Thread.Sleep(2000)
        End
    End Sub

End Module
