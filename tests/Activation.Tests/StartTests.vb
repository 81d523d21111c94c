Imports System.Diagnostics
Imports System.Windows.Forms
Imports NUnit.Framework

Public Class StartTests

    <Test>
    Public Sub PreActivationIniFillsSiteCodeAndMidAndIsDeleted()
        Dim program = ProgramRun.WithPreActivationIni()
        Dim siteCode As String = Nothing, mid As String = Nothing
        ' The step reads the fields that the program filled from PreActivation.ini at start and
        ' closes the form so that Run can end.
        Assert.IsTrue(program.Run(Sub(form)
                                      siteCode = ProgramRun.Field(form, "SiteCodeTxt").Text
                                      mid = ProgramRun.Field(form, "MIDTxt").Text
                                      form.Close()
                                  End Sub))
        Assert.AreEqual("SITE-1", siteCode)
        Assert.AreEqual("MID-2", mid)
        ' By the time the form is shown, the program has already deleted the file.
        Assert.IsFalse(program.FileExists("PreActivation.ini"))
    End Sub

    <Test>
    Public Sub WithNeitherIniFileTheProcessEndsAtOnce()
        Dim program As New ProgramRun()
        ' A separate mono process in an empty folder, so that the exit code can be checked.
        Dim start As New ProcessStartInfo("mono", """" & GetType(XtraForm).Assembly.Location & """") With {
            .WorkingDirectory = program.Folder, .UseShellExecute = False}
        Using process = System.Diagnostics.Process.Start(start)
            Dim ended = process.WaitForExit(20000)
            ' Killing a process still running after 20 seconds keeps it from outliving the test.
            If Not ended Then process.Kill()
            Assert.IsTrue(ended)
            Assert.AreEqual(0, process.ExitCode)
        End Using
    End Sub

    <Test>
    Public Sub UnlockIsEnabledOnlyOnceEveryFieldAndAnEmailAreThere()
        Dim program = ProgramRun.WithPreActivationIni()
        Dim enabled As New List(Of Boolean)
        ' Steps run one per tick, so the button is read after each typed change: an email with no
        ' @ leaves it disabled, a valid one enables it.
        Assert.IsTrue(program.Run(ProgramRun.Typing("SN-3", "user.example.com"),
                                  Sub(form)
                                      enabled.Add(ProgramRun.Field(form, "UnlockButton").Enabled)
                                      ProgramRun.Field(form, "Emailtxt").Text = "user@example.com"
                                  End Sub,
                                  Sub(form)
                                      enabled.Add(ProgramRun.Field(form, "UnlockButton").Enabled)
                                      form.Close()
                                  End Sub))
        ' The third step reads True only because the second step fixed the email.
        Assert.AreEqual({False, True}, enabled)
    End Sub

    <Test>
    Public Sub UnlockWithoutTheServiceAsksForAConnectionAndExits()
        Dim program = ProgramRun.WithPreActivationIni()
        ' Without the service, the program asks for a connection instead of showing a refusal.
        Assert.IsTrue(program.Run(ProgramRun.Typing("SN-3", "user@example.com"), AddressOf program.Unlock))
        Assert.AreEqual({"Active internet connection required"}, program.Messages)
    End Sub

    <Test>
    Public Sub RemoveWithoutTheServiceWarnsKeepsRemoveIniAndExits()
        ProgramRun.RemoveIniWarnsAndIsKept()
    End Sub

    <Test>
    Public Sub HelpButtonsShowTheirMessages()
        Dim program = ProgramRun.WithPreActivationIni()
        ' Each click opens a message box, which is recorded and confirmed before the next step
        ' runs, so Messages follows the order of the clicks.
        Assert.IsTrue(program.Run(Sub(form) CType(ProgramRun.Field(form, "SerialHelp"), Button).PerformClick(),
                                  Sub(form) CType(ProgramRun.Field(form, "EmailHelp"), Button).PerformClick(),
                                  Sub(form) form.Close()))
        Assert.AreEqual({"Copy here the Serial Number as given from the store. It is included inside your order.",
                         "Be sure to enter a valid email address in order to activate your software."}, program.Messages)
    End Sub
End Class
