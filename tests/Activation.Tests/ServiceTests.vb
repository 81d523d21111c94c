Imports System.ComponentModel
Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports Activation.net.calmezo.activation
Imports NUnit.Framework

''' <summary>
''' The jobs that talk to the activation service, against the stand-in of stubs/AcenService,
''' started here at the address that the program's setting names.
''' </summary>
Public Class ServiceTests
    Private Stub As Process

    <OneTimeSetUp>
    Public Sub StartService()
        Dim exe = Path.Combine(TestContext.CurrentContext.TestDirectory, "AcenService.exe")
        Stub = Process.Start(New ProcessStartInfo("mono", """" & exe & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Stub.StandardOutput.ReadLine()
    End Sub

    <OneTimeTearDown>
    Public Sub StopService()
        Stub.Kill()
        ' Waiting after Kill makes sure the process has ended before the run goes on.
        Stub.WaitForExit()
    End Sub

    <Test>
    Public Sub UnlockSendsTheLicenceRequestShowsTheRefusalAndExits()
        Dim program = ProgramRun.WithPreActivationIni()
        Assert.IsTrue(program.Run(ProgramRun.Typing("SN-3", "user@example.com"), AddressOf program.Unlock))
        Assert.AreEqual({"AddWebLicense refused: ProgramID=7, SerialNumber=SN-3, SiteCode=SITE-1, MID=MID-2, Note=user@example.com." &
                         " Please contact SELLAZA support team at http://support.calmezo.example"}, program.Messages)
        Assert.IsFalse(program.UnlockEnabledAfterPress)
    End Sub

    <Test>
    Public Sub RemoveIniRefusedByTheServiceWarnsAndIsKept()
        ProgramRun.RemoveIniWarnsAndIsKept()
    End Sub

    ReadOnly Operations As String() = {"AddWebLicense", "RemoveWebLicense", "ReactivateWebLicense", "TransferWebLicense",
        "GetWebLicense", "WebLicenseAlive", "RemoveLicense", "UpdateLicense", "AddLicense", "AddClient", "UpdateClient",
        "DeleteClient", "AddOrder", "UpdateOrder", "DeleteOrder"}
    ''' <summary>
    ''' Only these operations are expected to send the ServiceAuthHeader, so only their descriptions
    ''' end with the user's name.
    ''' </summary>
    ReadOnly WithHeader As String() = {"RemoveLicense", "UpdateLicense", "AddLicense", "AddClient", "UpdateClient",
        "DeleteClient", "AddOrder", "UpdateOrder", "DeleteOrder"}

    <Test>
    Public Sub EachOperationAnswersBlockingAndThroughItsAsyncOverload()
        Dim service As New AcenService() With {.ServiceAuthHeaderValue = New ServiceAuthHeader With {.Username = "admin", .Password = "secret"}}
        For Each operation In Operations
            Dim method = GetType(AcenService).GetMethod(operation)
            Dim parameters = method.GetParameters()
            ' Strings carry their own name, so the stand-in's description shows where each arrived.
            Dim values = parameters.Select(Function(p) If(p.ParameterType Is GetType(String), p.Name & "-x", Convert.ChangeType(1, p.ParameterType))).ToArray()
            ' Booleans are expected as "true", because XML serialization writes them in lower case
            ' while ToString gives "True".
            Dim expected = operation & " refused: " & String.Join(", ", parameters.Select(Function(p, i) p.Name & "=" & If(TypeOf values(i) Is Boolean, "true", values(i).ToString()))) &
                If(WithHeader.Contains(operation), " (user admin)", "") & "."

            Dim answer = CType(method.Invoke(service, values), Result)
            Assert.AreEqual(expected, answer.Description, operation)
            Assert.AreEqual(1, answer.Status, operation)

            Dim completion As New Completion()
            Dim completed = GetType(AcenService).GetEvent(operation & "Completed")
            ' Each operation has its own Completed event and args type, so the handler is bound by
            ' reflection to the one Done method, which takes the common base args.
            Dim handler = [Delegate].CreateDelegate(completed.EventHandlerType, completion, GetType(Completion).GetMethod(NameOf(Completion.Done)))
            completed.AddEventHandler(service, handler)
            Dim state As New Object()
            ' The async overload takes the blocking method's parameters plus a user-state object,
            ' which must come back unchanged in the event's UserState.
            GetType(AcenService).GetMethod(operation & "Async", parameters.Select(Function(p) p.ParameterType).Concat({GetType(Object)}).ToArray()).
                Invoke(service, values.Concat({state}).ToArray())
            Assert.IsTrue(completion.Arrived.WaitOne(20000), operation)
            completed.RemoveEventHandler(service, handler)
            Assert.AreSame(state, completion.Args.UserState, operation)
            ' Each args class declares its own Result property, so it is read by reflection.
            Assert.AreEqual(expected, CType(completion.Args.GetType().GetProperty("Result").GetValue(completion.Args), Result).Description, operation)
        Next
    End Sub

    <Test>
    Public Sub AFailedAsyncCallReportsItsErrorAndItsResultThrows()
        Dim service As New AcenService() With {.Url = "http://localhost:9/AcenService.asmx"}
        Dim completion As New Completion()
        AddHandler service.GetWebLicenseCompleted, AddressOf completion.Done
        service.GetWebLicenseAsync(7, "SN-3", "SITE-1", "MID-2")
        Assert.IsTrue(completion.Arrived.WaitOne(20000))
        Dim args = CType(completion.Args, GetWebLicenseCompletedEventArgs)
        Assert.IsNotNull(args.Error)
        ' With Error set, reading Result throws a TargetInvocationException that wraps the error.
        Assert.Throws(Of TargetInvocationException)(Sub() args.Result.ToString())
    End Sub

    <Test>
    Public Sub DefaultCredentialsFollowALocalAddressUnlessSetExplicitly()
        Dim service As New AcenService()
        ' The default URL names localhost:8080, which counts as local, so default credentials are
        ' on.
        Assert.IsTrue(service.UseDefaultCredentials)
        ' A port below 1024 is not local, even on localhost.
        service.Url = "http://localhost/AcenService.asmx"
        Assert.IsFalse(service.UseDefaultCredentials)

        ' Set explicitly, the value stays True even when the URL then moves to a non-local host.
        service = New AcenService() With {.UseDefaultCredentials = True}
        service.Url = "http://activation.example/AcenService.asmx"
        Assert.IsTrue(service.UseDefaultCredentials)
    End Sub

    ''' <summary>
    ''' Keeps the args of one completion and signals the waiting test once they have arrived.
    ''' </summary>
    Private Class Completion
        Public ReadOnly Arrived As New ManualResetEvent(False)
        Public Args As AsyncCompletedEventArgs

        Public Sub Done(sender As Object, e As AsyncCompletedEventArgs)
            Args = e
            Arrived.Set()
        End Sub
    End Class
End Class
