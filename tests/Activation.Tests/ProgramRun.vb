Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports System.Windows.Forms
Imports NUnit.Framework

''' <summary>
''' Runs the program as its own Sub Main does, on a UI thread of its own, in a working folder made
''' for the test. Every tick, a message box that has just opened has its text recorded, and is
''' confirmed on the next tick; with none open, the next step, if one is left, is done on the
''' program's main form.
''' </summary>
Friend Class ProgramRun
    Public ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Public ReadOnly Messages As New List(Of String)
    Public UnlockEnabledAfterPress As Boolean

    Public Sub New()
        Directory.CreateDirectory(Folder)
    End Sub

    ''' <summary>A run whose folder holds a PreActivation.ini.</summary>
    Public Shared Function WithPreActivationIni() As ProgramRun
        Dim program As New ProgramRun()
        program.WriteFile("PreActivation.ini", "SITE-1", "MID-2", "7", "Program", "/bin/true")
        Return program
    End Function

    ''' <summary>
    ''' Runs with a Remove.ini whose removal fails, and checks that the program warns, ends by itself
    ''' and keeps Remove.ini.
    ''' </summary>
    Public Shared Sub RemoveIniWarnsAndIsKept()
        Dim program As New ProgramRun()
        program.WriteFile("Remove.ini", "SN-9", "RC-8", "SITE-1", "7")
        Assert.IsTrue(program.Run())
        Assert.AreEqual({"Please try again or contact SELLAZA Support Team."}, program.Messages)
        Assert.IsTrue(program.FileExists("Remove.ini"))
    End Sub

    Public Sub WriteFile(name As String, ParamArray lines() As String)
        File.WriteAllLines(Path.Combine(Folder, name), lines)
    End Sub

    Public Function FileExists(name As String) As Boolean
        Return File.Exists(Path.Combine(Folder, name))
    End Function

    ''' <summary>True when the program has ended by itself within the time given.</summary>
    Public Function Run(ParamArray steps() As Action(Of Form)) As Boolean
        Dim pending As New Queue(Of Action(Of Form))(steps)
        Dim shown As Form = Nothing, failure As Exception = Nothing
        Dim ui As New Thread(
            Sub()
                Dim ticker As New System.Windows.Forms.Timer With {.Interval = 300}
                AddHandler ticker.Tick,
                    Sub()
                        ' Mono keeps closed forms of earlier runs in OpenForms: only the visible ones count.
                        Dim open = Application.OpenForms.Cast(Of Form)().Where(Function(form) form.Visible).ToList()
                        For Each form In open
                            Dim text = form.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                            If text Is Nothing Then Continue For
                            If form Is shown Then
                                form.DialogResult = DialogResult.OK
                            Else
                                shown = form
                                Messages.Add(CStr(text.GetValue(form)))
                            End If
                            Return
                        Next
                        Dim main = open.OfType(Of XtraForm)().FirstOrDefault()
                        If main IsNot Nothing AndAlso pending.Count > 0 Then main.BeginInvoke(pending.Dequeue(), main)
                    End Sub
                ticker.Start()
                Environment.CurrentDirectory = Folder
                Try
                    GetType(XtraForm).Assembly.EntryPoint.Invoke(Nothing, New Object() {New String() {}})
                Catch ex As TargetInvocationException
                    failure = ex.InnerException
                End Try
                ticker.Dispose()
            End Sub)
        ui.IsBackground = True
        ui.SetApartmentState(ApartmentState.STA)
        ui.Start()
        Dim ended = ui.Join(30000)
        If failure IsNot Nothing Then Throw failure
        Return ended
    End Function

    ''' <summary>The control of the form that the designer names so.</summary>
    Public Shared Function Field(form As Form, name As String) As Control
        Return form.Controls(name)
    End Function

    ''' <summary>A step that types a serial number and an email address.</summary>
    Public Shared Function Typing(serialNumber As String, email As String) As Action(Of Form)
        Return Sub(form)
                   Field(form, "SerialNumberTxt").Text = serialNumber
                   Field(form, "Emailtxt").Text = email
               End Sub
    End Function

    ''' <summary>A step that presses Unlock, then reads whether it is still enabled.</summary>
    Public Sub Unlock(form As Form)
        Dim button = CType(Field(form, "UnlockButton"), Button)
        button.PerformClick()
        UnlockEnabledAfterPress = button.Enabled
    End Sub
End Class
