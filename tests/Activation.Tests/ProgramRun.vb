Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports System.Windows.Forms

''' <summary>
''' Runs the program as its own Sub Main does, on a UI thread of its own, in a working folder made
''' for the test. Every tick, an open message box has its text recorded and is confirmed; otherwise
''' the next step, if one is left, is done on the program's main form.
''' </summary>
Friend Class ProgramRun
    Public ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Public ReadOnly Messages As New List(Of String)

    Public Sub New()
        Directory.CreateDirectory(Folder)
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
        Dim ui As New Thread(
            Sub()
                Dim ticker As New System.Windows.Forms.Timer With {.Interval = 300}
                AddHandler ticker.Tick,
                    Sub()
                        For Each form As Form In Application.OpenForms.Cast(Of Form)().ToList()
                            Dim text = form.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                            If text IsNot Nothing Then
                                Messages.Add(CStr(text.GetValue(form)))
                                form.DialogResult = DialogResult.OK
                                Return
                            End If
                        Next
                        Dim main = Application.OpenForms.OfType(Of XtraForm)().FirstOrDefault()
                        If main IsNot Nothing AndAlso pending.Count > 0 Then main.BeginInvoke(pending.Dequeue(), main)
                    End Sub
                ticker.Start()
                Environment.CurrentDirectory = Folder
                GetType(XtraForm).Assembly.EntryPoint.Invoke(Nothing, New Object() {New String() {}})
                ticker.Dispose()
            End Sub)
        ui.IsBackground = True
        ui.SetApartmentState(ApartmentState.STA)
        ui.Start()
        Return ui.Join(30000)
    End Function

    ''' <summary>The control of the form that the designer names so.</summary>
    Public Shared Function Field(form As Form, name As String) As Control
        Return form.Controls(name)
    End Function
End Class
