' Each test drives frmSetup as the program does: the window is shown and a link is clicked with
' the mouse, which runs its handler. The build lays the stand-in installers out in the five
' folders beside Application.StartupPath, the runner's own folder; each writes setup.log where it
' was started.
Public Class frmSetupTests
    Implements IDisposable

    Private Shared ReadOnly msMedia As String = Path.GetFullPath(Path.Combine(Application.StartupPath, ".."))
    Private Shared ReadOnly masFolders As String() = {"Server", "Client", "Database", "Tools", "Documentation"}
    Private ReadOnly moForm As New frmSetup

    Shared Sub New()
        ' Mono looks for a bare file name on PATH, not in the working directory.
        For Each sFolder In masFolders
            Environment.SetEnvironmentVariable("PATH", Path.Combine(msMedia, sFolder) & Path.PathSeparator & Environ("PATH"))
        Next
    End Sub

    Public Sub New()
        For Each sFolder In masFolders
            File.Delete(Path.Combine(msMedia, sFolder, "setup.log"))
        Next
        moForm.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        moForm.Dispose()
    End Sub

    <Fact>
    Public Sub StartOpensTheWindowAndExitEndsTheProgram()
        Dim oShown As frmSetup = Nothing
        Dim aoSeen As Object() = Nothing
        Dim bClosed As Boolean
        Dim oTimer As New Timer With {.Interval = 100, .Enabled = True}
        AddHandler oTimer.Tick, Sub()
                                    oShown = Application.OpenForms.OfType(Of frmSetup).LastOrDefault()
                                    If oShown Is Nothing OrElse Not oShown.Visible Then Exit Sub
                                    oTimer.Stop()
                                    Dim oArea = Screen.FromControl(oShown).WorkingArea
                                    Dim oPanel = oShown.Controls(0)
                                    aoSeen = {oShown.FormBorderStyle, oShown.Text, oShown.Controls.Find("lblVersion", True)(0).Text,
                                              oPanel.Controls.OfType(Of LinkLabel).Count(Function(l) l.Enabled),
                                              Math.Abs(oShown.Left * 2 + oShown.Width - oArea.Left * 2 - oArea.Width) <= 1,
                                              Math.Abs(oShown.Top * 2 + oShown.Height - oArea.Top * 2 - oArea.Height) <= 1,
                                              oPanel.BackgroundImage IsNot Nothing, oShown.Icon IsNot Nothing}
                                    ClickLink(oShown, "lnkExit")
                                    bClosed = oShown.IsDisposed
                                    If Not bClosed Then oShown.Close()
                                End Sub
        ' The program's own start: the Sub Main that the compiler writes for the startup form.
        GetType(frmSetup).Assembly.EntryPoint.Invoke(Nothing, Nothing)
        oTimer.Dispose()
        Assert.Equal({FormBorderStyle.None, "Multiple Setup Selection Screen", "v1.0", 6, True, True, True, True}, aoSeen)
        Assert.True(bClosed)
    End Sub

    <Theory>
    <InlineData("lnkServer", "Server")>
    <InlineData("lnkClient", "Client")>
    <InlineData("lnkTools", "Tools")>
    <InlineData("lnkDoc", "Documentation")>
    Public Sub LinkStartsItsSetupInItsOwnFolder(sLink As String, sFolder As String)
        Assert.Equal({Nothing, Nothing}, AnswerMessageBox("OK", Sub() ClickLink(moForm, sLink)))
        Assert.Equal({sFolder & "Setup.exe " & Path.Combine(msMedia, sFolder)}, WaitForLog(sFolder))
    End Sub

    <Fact>
    Public Sub CreateDatabaseStartsItsSetupOnlyOnYes()
        Assert.Equal("Warning !", AnswerMessageBox("No", Sub() ClickLink(moForm, "lnkDatabase"))(0))
        ' A stand-in that No had started would have written its log by now.
        Threading.Thread.Sleep(3000)
        Assert.False(File.Exists(Path.Combine(msMedia, "Database", "setup.log")))
        AnswerMessageBox("Yes", Sub() ClickLink(moForm, "lnkDatabase"))
        Assert.Equal({"DatabaseSetup.exe " & Path.Combine(msMedia, "Database")}, WaitForLog("Database"))
    End Sub

    <Fact>
    Public Sub MissingSetupIsNamedWithTheReasonAndTheLauncherStaysOpen()
        Dim sSetup = Path.Combine(msMedia, "Documentation", "DocumentationSetup.exe")
        File.Move(sSetup, sSetup & ".away")
        Try
            Dim asLines = AnswerMessageBox("OK", Sub() ClickLink(moForm, "lnkDoc"))(1).Split({vbNewLine}, StringSplitOptions.None)
            Assert.Equal("An error occured while starting the DocumentationSetup.exe setup application.", asLines(0))
            Assert.NotEmpty(asLines(1))
        Finally
            File.Move(sSetup & ".away", sSetup)
        End Try
        Assert.True(moForm.Visible)
    End Sub

    ' Presses and releases the left button over the link's right-aligned text.
    Private Shared Sub ClickLink(oForm As Form, sName As String)
        Dim lnk = oForm.Controls.Find(sName, True)(0)
        Dim oArgs As New MouseEventArgs(MouseButtons.Left, 1, lnk.Width - 4, 4, 0)
        For Each sEvent In {"OnMouseDown", "OnMouseUp"}
            GetType(LinkLabel).GetMethod(sEvent, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(lnk, {oArgs})
        Next
    End Sub

    ' Runs the click, answers the message box it opens, if any, with the named button, and returns
    ' the box's caption and text.
    Private Shared Function AnswerMessageBox(sButton As String, oClick As Action) As String()
        Dim asSeen As String() = {Nothing, Nothing}
        Dim oTimer As New Timer With {.Interval = 100, .Enabled = True}
        AddHandler oTimer.Tick, Sub()
                                    Dim oBox = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.GetType().Name = "MessageBoxForm")
                                    If oBox Is Nothing Then Exit Sub
                                    oTimer.Stop()
                                    asSeen(0) = oBox.Text
                                    asSeen(1) = oBox.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(oBox)
                                    oBox.Controls.OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = sButton).PerformClick()
                                End Sub
        oClick()
        oTimer.Dispose()
        Return asSeen
    End Function

    ' The stand-in's log, once it has written it.
    Private Shared Function WaitForLog(sFolder As String) As String()
        Dim oLog As New FileInfo(Path.Combine(msMedia, sFolder, "setup.log"))
        Dim dtEnd = Now.AddSeconds(30)
        Do Until (oLog.Exists AndAlso oLog.Length > 0) OrElse Now > dtEnd
            Threading.Thread.Sleep(100)
            oLog.Refresh()
        Loop
        Return File.ReadAllLines(oLog.FullName)
    End Function

End Class
