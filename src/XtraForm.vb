' Drives one run of a software activation or removal against a remote activation web service. On
' load it reads handoff values from PreActivation.ini, deletes that file and prefills the site
' code and machine ID; if Remove.ini is present it asks the service to release the license and
' exits instead. The form-level fields carry these values from Load to the unlock click, which
' calls the service, shows the reply through DisplayResult and, on status 0, writes Activation.ini
' and starts the application file. A timer polls the inputs to decide when Unlock may be pressed.
Option Strict Off
Imports System.IO
Imports DevExpress.XtraEditors

Public Class XtraForm

    ''' <summary>
    ''' Created with the form instance, so every service call in this form goes through this one
    ''' proxy.
    ''' </summary>
    Dim Service As New net.calmezo.activation.AcenService
    ''' <summary>
    ''' Holds the last service reply and is shared by Load, UnlockButton_Click and DisplayResult; it
    ''' stays Nothing until a call succeeds.
    ''' </summary>
    Dim Result As net.calmezo.activation.Result
    Dim ProgramID As String
    Dim ProgramDescription As String
    Dim Note As String
    Dim ALTETIA_SerialNumber As String
    Dim ALTETIA_RemovalCode As String
    Dim ALTETIA_SiteCode As String
    Dim ALTETIA_MachineID As String
    Dim ALTETIA_ApplicationFile As String
    ''' <summary>
    ''' Latch for the timer: 0 before the first click, 1 afterwards and never reset, so only one
    ''' activation attempt is allowed per run.
    ''' </summary>
    Dim UnlockPressed As Byte = 0

    Private Sub XtraForm_Load(sender As Object, e As EventArgs) Handles Me.Load

        Try
            DevExpress.Skins.SkinManager.EnableFormSkins()
            DevExpress.LookAndFeel.LookAndFeelHelper.ForceDefaultLookAndFeelChanged()
        Catch
        End Try

        Try
            ' The relative path resolves against the current working directory, so the launcher
            ' must start this program in the folder that holds the file.
            If File.Exists("PreActivation.ini") = True Then
                Dim AFile As StreamReader = My.Computer.FileSystem.OpenTextFileReader("PreActivation.ini", System.Text.Encoding.Default)
                ALTETIA_SiteCode = AFile.ReadLine()
                ALTETIA_MachineID = AFile.ReadLine()
                ProgramID = AFile.ReadLine()
                ProgramDescription = AFile.ReadLine()
                ' The program ID and application file come only from this file; without it they
                ' stay Nothing for the unlock call and the launch.
                ALTETIA_ApplicationFile = AFile.ReadLine()
                AFile.Close()
                ''Delete the file for security

                File.Delete("PreActivation.ini")
                SiteCodeTxt.Text = ALTETIA_SiteCode
                MIDTxt.Text = ALTETIA_MachineID
                SerialNumberTxt.Focus()
            End If
        Catch
        End Try

        Try
            ' Expected line order: serial number, removal code, site code, program ID. Remove.ini
            ' is deleted only after the service accepts the removal (Status 0) and the message is
            ' confirmed; a refusal gets the warning below and keeps it.
            If File.Exists("Remove.ini") = True Then
                Dim RFile As StreamReader = My.Computer.FileSystem.OpenTextFileReader("Remove.ini", System.Text.Encoding.Default)
                ALTETIA_SerialNumber = RFile.ReadLine()
                ALTETIA_RemovalCode = RFile.ReadLine()
                ALTETIA_SiteCode = RFile.ReadLine()
                ProgramID = RFile.ReadLine()
                RFile.Close()
                Try
                    ' If Remove.ini has fewer than four lines, ReadLine returns Nothing and the
                    ' ToString calls throw, which lands in the warning branch below.
                    Result = Service.RemoveWebLicense(ProgramID.ToString(), ALTETIA_SerialNumber.ToString(), ALTETIA_RemovalCode.ToString())
                    If Not Result.Status = 0 Then
                        Throw New Exception(Result.Description)
                    End If
                    If XtraMessageBox.Show(Me, Result.Description + " You are now able to install the software to another pc.", "SELLAZA Activation Center", MessageBoxButtons.OK, MessageBoxIcon.Information) = Windows.Forms.DialogResult.OK Then
                        File.Delete("Remove.ini")
                        ' Application.Exit returns to this method rather than ending it, so the
                        ' site-code check below still runs.
                        Application.Exit()
                    End If
                Catch
                    If XtraMessageBox.Show(Me, "Please try again or contact SELLAZA Support Team.", "SELLAZA Activation Center", MessageBoxButtons.OK, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.OK Then
                        Application.Exit()
                    End If
                End Try
            End If
        Catch
        End Try
        Try
            ' With VB string comparison, Nothing equals String.Empty, so End stops the process at
            ' once if neither file supplied a site code, for example on a second start after
            ' PreActivation.ini was deleted.
            If ALTETIA_SiteCode = String.Empty Then
                End
            End If
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Reads the shared Result, so it must follow a service call; a Nothing Result throws inside
    ''' the Try and leaves the fields unchanged.
    ''' </summary>
    Private Sub DisplayResult()
        Try
            DescriptionTxt.Text = Result.Description

            ' A Nothing activation code also compares equal to String.Empty here and hides the
            ' box.
            If Not (Result.ActivationCode = String.Empty) Then
                ActivationCodeTxt.Visible = True
                ActivationCodeTxt.Text = Result.ActivationCode
            Else
                ActivationCodeTxt.Visible = False

            End If
        Catch
        End Try
    End Sub

    Private Sub UnlockButton_Click(sender As Object, e As EventArgs) Handles UnlockButton.Click

        Try
            UnlockPressed = 1
        Catch
        End Try

        Try
            Note = Emailtxt.Text
        Catch
        End Try

        Try
            ' If this call throws, Result keeps its earlier value, which is Nothing on this path,
            ' so the later steps fail inside their own Try blocks after Exit is requested.
            Result = Service.AddWebLicense(ProgramID, SerialNumberTxt.Text, SiteCodeTxt.Text, MIDTxt.Text, Note)
        Catch
            If XtraMessageBox.Show(Me, "Active internet connection required", "SELLAZA Activation Center", MessageBoxButtons.OK, MessageBoxIcon.Information) = Windows.Forms.DialogResult.OK Then
                Application.Exit()
            End If
        End Try

        Try
            DisplayResult()
        Catch
        End Try

        Try
            ' Status 0 means success, the same convention the removal call in Load uses.
            If Result.Status = 0 Then
                Dim stream As FileStream
                Dim writer As StreamWriter
                Try
                    ' Write file.
                    If Not File.Exists("Activation.ini") Then


                        stream = New FileStream("Activation.ini", System.IO.FileMode.Create)
                        writer = New StreamWriter(stream)

                        writer.WriteLine(SerialNumberTxt.Text)
                        ' The text box was just filled from Result.ActivationCode by
                        ' DisplayResult, so that call must come before this write.
                        writer.WriteLine(ActivationCodeTxt.Text)

                        writer.Close()
                        stream.Close()

                        If XtraMessageBox.Show(Me, Result.Description, "SELLAZA Activation Center", MessageBoxButtons.OK, MessageBoxIcon.Information) = Windows.Forms.DialogResult.OK Then
                            ' A Nothing application file makes Process.Start throw; the Catch
                            ' below swallows it and the program stays open after Activation.ini is
                            ' written.
                            Process.Start(ALTETIA_ApplicationFile)
                            Application.Exit()
                        End If
                    End If
                Catch

                End Try
            Else
                If XtraMessageBox.Show(Me, Result.Description + " Please contact SELLAZA support team at http://support.calmezo.example", "SELLAZA Activation Center", MessageBoxButtons.OK, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.OK Then
                    Try
                        Process.Start("http://support.calmezo.example")
                        Application.Exit()
                    Catch
                    End Try
                    ' This call runs again after the Try, so the program still exits when the
                    ' browser launch throws.
                    Application.Exit()
                End If
            End If
        Catch
        End Try

    End Sub

    Private Sub SerialHelp_Click(sender As Object, e As EventArgs) Handles SerialHelp.Click
        Try
            XtraMessageBox.Show(Me, "Copy here the Serial Number as given from the store. It is included inside your order.", "Serial Number", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch
        End Try
    End Sub

    Private Sub EmailHelp_Click(sender As Object, e As EventArgs) Handles EmailHelp.Click
        Try
            XtraMessageBox.Show(Me, "Be sure to enter a valid email address in order to activate your software.", "Email Address", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch
        End Try
    End Sub
    Private Sub Timer_Tick(sender As Object, e As EventArgs) Handles Timer.Tick
        Try
            If Emailtxt.Text.Contains("@") And Emailtxt.Text.Contains(".") And Not Emailtxt.Text.Contains(" ") Then
                If Not SiteCodeTxt.Text = String.Empty And Not MIDTxt.Text = String.Empty And Not SerialNumberTxt.Text = String.Empty And Not Emailtxt.Text = String.Empty Then
                    If UnlockPressed = 0 Then
                        UnlockButton.Enabled = True
                    Else
                        UnlockButton.Enabled = False
                    End If
                Else
                    UnlockButton.Enabled = False
                End If
            Else
                UnlockButton.Enabled = False
            End If
        Catch
        End Try
    End Sub

End Class
