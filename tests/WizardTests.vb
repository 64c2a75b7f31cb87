Imports System.Diagnostics
Imports System.Environment

Public Class WizardTests
    ''' <summary>
    ''' Creates a uniquely named empty folder under the temp path and returns its full path, so a
    ''' later emptiness check can show the wizard wrote nothing there.
    ''' </summary>
    Private Shared Function NewFolder() As String
        Return Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
    End Function

    <Fact>
    Sub StartKeepsTheProgramRunning()
        ' Starts the built Setup assembly as its own mono process, with its path in quotes so
        ' spaces in it survive.
        Using program = Process.Start("mono", """" & GetType(Setup.Form1).Assembly.Location & """")
            Dim ended = program.WaitForExit(4000)
            ' A False result from the four-second wait means the program was still up, which is
            ' the passing case; killing it keeps it from outliving the test.
            If Not ended Then program.Kill()
            Assert.False(ended, "Setup.exe ended at once")
        End Using
    End Sub

    <Fact>
    Sub CancelOnTheWelcomePageEndsTheProgram()
        ' The body runs on the shared UI thread, and any forms it leaves open are disposed
        ' afterwards, so each test begins with none open.
        UiThread.Run(
            Sub()
                Dim welcome = Setup.My.Forms.Form1
                welcome.Show()
                welcome.キャンセルボタン.PerformClick()
                Assert.True(welcome.IsDisposed)
                Assert.Empty(Application.OpenForms)
            End Sub)
    End Sub

    <Fact>
    Sub NextOpensTheFolderPageAtTheDesktopWhileTheProgramStaysUp()
        UiThread.Run(
            Sub()
                Dim welcome As Form1 = Nothing, folderPage As Form2 = Nothing, shownFolder As String = Nothing
                ' Its ticks fire only inside the message loop that Setup.My.Application.Run starts
                ' below, and each tick takes one step: the first clicks Next on the welcome page,
                ' a later one reads the folder page and cancels it.
                Dim timer As New Timer With {.Interval = 300}
                AddHandler timer.Tick,
                    Sub()
                        If welcome Is Nothing Then
                            welcome = Setup.My.Forms.Form1
                            welcome.次へボタン.PerformClick()
                        ElseIf folderPage Is Nothing Then
                            ' Still running after the welcome page closed: the folder page keeps the program up.
                            folderPage = Setup.My.Forms.Form2
                            shownFolder = folderPage.インストールパス.Text
                            folderPage.キャンセルボタン.PerformClick()
                        End If
                    End Sub
                timer.Start()
                ' This blocks until the application's loop ends, so returning at all shows the
                ' program stopped after the folder page's cancel.
                Setup.My.Application.Run(New String() {})
                timer.Dispose()
                Assert.True(welcome.IsDisposed)
                Assert.Equal(GetFolderPath(SpecialFolder.DesktopDirectory), shownFolder)
                Assert.True(folderPage.IsDisposed)
            End Sub)
    End Sub

    <Fact>
    Sub BrowseOpensAtTheBoxFolderAndOnlyOkPutsTheChosenOneThere()
        ' Mono's dialog finds a folder from the ones it lists at first, the home folder among them.
        Dim folder = Directory.CreateDirectory(Path.Combine(GetFolderPath(SpecialFolder.Personal), Path.GetRandomFileName())).FullName
        ' The chosen folder sits inside the box's folder, so the dialog can reach it from where it
        ' opens.
        Dim chosen = Directory.CreateDirectory(Path.Combine(folder, "chosen")).FullName
        Try
            UiThread.Run(
                Sub()
                    Dim page = Setup.My.Forms.Form2
                    page.Show()
                    page.インストールパス.Text = folder
                    Dim openedAt As String = Nothing
                    ' The first round selects chosen and presses OK; the second selects folder and
                    ' presses Cancel. The second opening should therefore start at chosen, and the
                    ' box should still hold chosen afterwards.
                    For Each ok In {True, False}
                        ' The answer is set up before the click because the dialog's modal loop
                        ' keeps PerformClick from returning until the dialog closes.
                        UiThread.WhenModalOpens(
                            Sub(dialog)
                                ' Declared as Object, so the members used next are late-bound and
                                ' resolved on the tree's actual type at run time.
                                Dim tree As Object = dialog.Controls.OfType(Of TreeView).Single()
                                ' This is overwritten each round, so the assertion sees where the
                                ' second opening started.
                                openedAt = tree.SelectedNode.RealPath
                                tree.SelectedPath = If(ok, chosen, folder)
                                If ok Then dialog.AcceptButton.PerformClick() Else dialog.CancelButton.PerformClick()
                            End Sub)
                        page.参照ボタン.PerformClick()
                    Next
                    Assert.Equal(chosen, openedAt)
                    Assert.Equal(chosen, page.インストールパス.Text)
                End Sub)
        Finally
            ' The folder lies under the home folder, so it is deleted recursively even if the test
            ' fails.
            Directory.Delete(folder, True)
        End Try
    End Sub

    <Fact>
    Sub BackOpensTheWelcomePageAgain()
        UiThread.Run(
            Sub()
                Dim page = Setup.My.Forms.Form2
                page.Show()
                page.戻るボタン.PerformClick()
                Assert.True(page.IsDisposed)
                Assert.True(Setup.My.Forms.Form1.Visible)
            End Sub)
    End Sub

    <Fact>
    Sub CancelOnTheFolderPageWritesNothingAndEndsTheProgram()
        UiThread.Run(
            Sub()
                Dim folder = NewFolder()
                Dim page = Setup.My.Forms.Form2
                page.Show()
                page.インストールパス.Text = folder
                page.キャンセルボタン.PerformClick()
                Assert.True(page.IsDisposed)
                ' The folder came from NewFolder, so any entry here would have been written by the
                ' wizard.
                Assert.Empty(Directory.GetFileSystemEntries(folder))
                Assert.Empty(Application.OpenForms)
            End Sub)
    End Sub

    <Fact>
    Sub InstallShowsTheErrorAndClosesWhenTheProgramCannotBeWritten()
        ' A file named Mojisheet blocks the install folder, while a directory at the program's own
        ' path blocks the exe; either one should make the install fail.
        Dim fileWhereTheFolderGoes = Sub(folder As String) File.WriteAllText(Path.Combine(folder, "Mojisheet"), "")
        Dim folderWhereTheProgramGoes = Sub(folder As String) Directory.CreateDirectory(Path.Combine(folder, "Mojisheet", "デジタル文字シート.exe"))
        For Each obstacle As Action(Of String) In {fileWhereTheFolderGoes, folderWhereTheProgramGoes}
            UiThread.Run(
                Sub()
                    Dim folder = NewFolder()
                    obstacle(folder)
                    Dim page = Setup.My.Forms.Form2
                    page.Show()
                    page.インストールパス.Text = folder
                    Dim message As String = Nothing
                    UiThread.WhenModalOpens(
                        Sub(box)
                            ' The message text is read from the box's non-public msgbox_text field
                            ' through reflection, and closing the box then lets the click on Next
                            ' return.
                            message = box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box)
                            box.Close()
                        End Sub)
                    page.次へボタン.PerformClick()
                    Assert.Contains(Path.Combine(folder, "Mojisheet"), message)
                    Assert.True(page.IsDisposed)
                End Sub)
        Next
    End Sub
End Class
