Imports System.IO
Imports System.Net
Imports Microsoft.VisualBasic
Public Class frmUpdates

    ''' <summary>
    ''' Set by btnUpdate_Click from %SystemRoot% and read by Download_Updates to build the temporary
    ''' file path, so the download only works after that click has run.
    ''' </summary>
    Private WindowRoot As String

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Hides the progress label and bar and resets the bar, so they appear only once an update
    ''' check or download starts.
    ''' </summary>
    Private Sub frmUpdates_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblProgress.Visible = False
        prgUpdate.Value = 0
        prgUpdate.Visible = False
    End Sub

    Private Sub btnUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdate.Click

        ' Expands to the Windows folder; the download is saved in its Temp subfolder.
        WindowRoot = Environment.ExpandEnvironmentVariables("%SystemRoot%")

        Try
            lblProgress.Visible = True
            Dim strUpdates As String
            Dim reader As StreamReader
            ' Only the first line of Version.txt is read, and it is expected to start with a
            ' dotted version number followed by a space and release text.
            Dim webPage As WebRequest = WebRequest.Create("http://www.mitweak.example/Version.txt")
            Dim webPageFromServer As WebResponse = webPage.GetResponse()
            reader = New StreamReader(webPageFromServer.GetResponseStream())
            strUpdates = reader.ReadLine
            reader.Close()


            ' The version numbers are compared as numbers, so 2.3.10 is newer than 2.3.3; the release
            ' text after them decides only between equal numbers.
            Dim Newer As Integer = New Version(Split(strUpdates, " ")(0)).CompareTo(New Version(Split(Version_Number, " ")(0)))
            ' For example, a server line "2.4 beta" against a local "2.3.9 final" compares 2.4
            ' with 2.3.9, which gives 1, so the update is offered.
            If Newer > 0 OrElse (Newer = 0 AndAlso StrComp(strUpdates, Version_Number) > 0) Then

                Dim Selection As DialogResult = MessageBox.Show("There is a new version " + strUpdates + " available from the web, do you want to download it?", "Update is available", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)

                If Selection = DialogResult.Yes Then
                    prgUpdate.Visible = True
                    Download_Updates()
                Else
                    Me.Close()
                End If
            Else
                MessageBox.Show("You are running the latest version of miTweak-XP.", "No update is needed", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()
            End If
        Catch ex As Exception
            MessageBox.Show("Update failed with the following error message: " & ex.Message)
            Me.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Downloads the new executable into memory, writes it to a temporary file and hands over to
    ''' Updater.exe, ending this program.
    ''' </summary>
    Private Sub Download_Updates()

        Try
            Dim StrLink As String = "http://www.mitweak.example/Updates/miTweak-XP.exe"

            Dim wClient As New WebClient

            lblProgress.Text = "Downloading Updates, This will take several minutes depending on your connection speed.."
            tmrProgress.Enabled = True
            Dim bytesUpdate As Byte() = wClient.DownloadData(StrLink)
            ' Fills the bar once DownloadData has returned the whole file.
            prgUpdate.Value = prgUpdate.Maximum
            tmrProgress.Enabled = False

            ' The stale file is deleted because FileMode.CreateNew below throws if the file
            ' already exists.
            If Dir(WindowRoot & "\temp\miTweak-XP.exe.tmp") <> "" Then
                Kill(WindowRoot & "\temp\miTweak-XP.exe.tmp")
            End If

            Dim FS As New FileStream(WindowRoot & "\Temp\miTweak-XP.exe.tmp", IO.FileMode.CreateNew)
            Dim BinWriter As New BinaryWriter(FS)

            lblProgress.Text = "Now saving update files..."

            BinWriter.BaseStream.Seek(0, IO.SeekOrigin.Begin)
            BinWriter.Write(bytesUpdate)
            FS.Flush()

            ' Closing the BinaryWriter also closes the FileStream beneath it.
            BinWriter.Close()

            ' Without Updater.exe nothing is replaced, and the downloaded temporary file is left
            ' in place.
            If Dir(AppPath & "\Updater.exe") = "" Then
                MessageBox.Show("Oops, program couldn't find the updater, please contact the author for this file.", "Update Failed", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.Close()
                Exit Sub
            End If

            ' The Updater replaces miTweak-XP.exe in its current folder, which must be the program's own.
            ChDir(AppPath)
            If chkBackup.Checked = True Then
                ' Any earlier .orig copy is deleted before Updater.exe is started with the backup
                ' argument.
                If Dir(CurDir() & "\miTweak-XP.exe.orig") <> "" Then
                    Kill(CurDir() & "\miTweak-XP.exe.orig")
                End If

                ' Shell does not wait for Updater.exe, and End then stops this program so its own
                ' executable can be replaced.
                Shell(AppPath & "\Updater.exe backup", AppWinStyle.MinimizedFocus, False, -1)
                End
            Else
                Shell(AppPath & "\Updater.exe nobackup", AppWinStyle.MinimizedFocus, False, -1)
                End
            End If

        Catch ex As Exception
            MessageBox.Show("There were error during the update process, please try again!" & vbCr & "If this error persists, please contact the developer of miTweak-XP at support@mitweak.example" & vbCr & _
                            "--------------------BEGIN OF ERROR MESSAGE------------------------------" & vbCr & _
                             ex.Message & vbCr & _
                             "--------------END OF ERROR MESSAGE-------------------", "Fatal Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Me.Close()
            Exit Sub
        End Try


    End Sub

    ''' <summary>
    ''' With a Maximum of 100, the value steps through 0, 2, … 100 and then wraps to 0. On Error
    ''' Resume Next ignores the error that a step past Maximum would raise.
    ''' </summary>
    Private Sub tmrProgress_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrProgress.Tick
        On Error Resume Next
        If prgUpdate.Value = prgUpdate.Maximum Then
            prgUpdate.Value = 0
        Else
            prgUpdate.Value += 2
        End If
    End Sub

    ''' <summary>
    ''' Closes the form without checking or downloading anything.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub



End Class
