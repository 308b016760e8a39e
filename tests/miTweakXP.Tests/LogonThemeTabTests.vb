' Logon Theme tab: the list of logon screens that the logon theme service picks from.
Imports miTweak_XP

Public Class LogonThemeTabTests
    Private ReadOnly ThemeList As String = Path.Combine(Drive, "Windows", "System32", "LogonTheme.ini")

    Public Sub New()
        TestMachine.Reset()
    End Sub

    ''' <summary>
    ''' Friend Shared so that LogonThemeServiceTests can build its list through the same Add button.
    ''' </summary>
    Friend Shared Sub AddToList(ByVal form As frmTweak, ByVal screen As String)
        form.txtLogonTheme.Text = screen
        Raise(form, "btnLogonAdd_Click")
    End Sub

    <Fact>
    Public Sub AddRefusesAnEmptyPathAndADuplicate()
        Using form As New frmTweak()
            Assert.Equal({"Add Error"}, Dialogs(Sub() AddToList(form, "")))
            AddToList(form, "C:\Themes\Blue\logonui.exe")
            Assert.Equal({"Error"}, Dialogs(Sub() AddToList(form, "C:\Themes\Blue\logonui.exe")))
            Assert.Equal(1, form.lstThemePath.Items.Count)
        End Using
    End Sub

    <Fact>
    Public Sub RemoveNeedsAListAndASelection()
        Using form As New frmTweak()
            Assert.Empty(Dialogs(Sub() Raise(form, "btnLogonRemove_Click")))
            Assert.Equal("The list is empty!", form.stsNote.Text)
            AddToList(form, "C:\Themes\Blue\logonui.exe")
            Assert.Equal({"Remove Error"}, Dialogs(Sub() Raise(form, "btnLogonRemove_Click")))

            form.lstThemePath.SelectedIndex = 0
            Raise(form, "btnLogonRemove_Click")
            Assert.Equal(0, form.lstThemePath.Items.Count)
        End Using
    End Sub

    <Fact>
    Public Sub SaveAppendsOneLinePerScreenAndListsTheFile()
        File.WriteAllText(ThemeList, "C:\Themes\Old\logonui.exe" & vbCr)
        Using form As New frmTweak()
            AddToList(form, "C:\Themes\Blue\logonui.exe")
            AddToList(form, "C:\Themes\Red\logonui.exe")
            Raise(form, "btnLogonThemeSave_Click")

            Assert.Equal("C:\Themes\Old\logonui.exe" & vbCr & "C:\Themes\Blue\logonui.exe" & vbCr & "C:\Themes\Red\logonui.exe" & vbCr, File.ReadAllText(ThemeList))
            Assert.Equal(0, form.lstThemePath.Items.Count)
            Assert.Equal({"C:\Themes\Old\logonui.exe", "C:\Themes\Blue\logonui.exe", "C:\Themes\Red\logonui.exe"}, form.lstThemeAdded.Items.Cast(Of String)())
        End Using
    End Sub

    <Fact>
    Public Sub UpdateRewritesTheFileFromTheSavedList()
        File.WriteAllText(ThemeList, "C:\Themes\Blue\logonui.exe" & vbCr & "C:\Themes\Red\logonui.exe" & vbCr)
        Using form As New frmTweak()
            Raise(form, "btnAddedRefresh_Click")
            form.lstThemeAdded.SelectedIndex = 0
            Raise(form, "btnRemove_Click")
            Raise(form, "btnAddedUpdate_Click")
            Assert.Equal("C:\Themes\Red\logonui.exe" & vbCr, File.ReadAllText(ThemeList))

            Raise(form, "btnRemoveAll_Click")
            Raise(form, "btnAddedUpdate_Click")
        End Using
        Assert.Equal("", File.ReadAllText(ThemeList))
    End Sub
End Class
