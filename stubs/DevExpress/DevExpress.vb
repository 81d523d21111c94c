' Stand-in for the DevExpress controls, which no package registry here serves. It holds only the
' members that src/ calls, built on plain Windows Forms: Form, TextBox, Button and MessageBox do
' the work. Skins and look-and-feel settings are kept as plain values and change nothing.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace DevExpress.LookAndFeel

    Public Class UserLookAndFeel
        Public Property SkinName As String
    End Class

    Public Class DefaultLookAndFeel
        Inherits Component

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
    End Class

    Public NotInheritable Class LookAndFeelHelper
        Public Shared Sub ForceDefaultLookAndFeelChanged()
        End Sub
    End Class

End Namespace

Namespace DevExpress.Skins

    Public NotInheritable Class SkinManager
        ''' <summary>
        ''' Empty in this stub, unlike DevExpress, where this call turns on skinned form title bars.
        ''' </summary>
        Public Shared Sub EnableFormSkins()
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraEditors

    Public Class XtraForm
        Inherits Form

        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel
    End Class

    Public Class AppearanceOptions
        Public Property UseBackColor As Boolean
    End Class

    Public Class Appearance
        Public Property BackColor As Color
        Public ReadOnly Property Options As New AppearanceOptions
    End Class

    Public Class TextEditProperties
        Implements ISupportInitialize

        Public Property AllowFocused As Boolean = True
        Public ReadOnly Property Appearance As New Appearance

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class TextEdit
        Inherits TextBox

        Public ReadOnly Property Properties As New TextEditProperties
    End Class

    Public Class SimpleButton
        Inherits Button

        Public Property AllowFocus As Boolean = True
    End Class

    Public NotInheritable Class XtraMessageBox
        ''' <summary>
        ''' Shows a plain Windows Forms MessageBox here, where DevExpress shows its own skinned
        ''' message form.
        ''' </summary>
        Public Shared Function Show(owner As IWin32Window, text As String, caption As String, buttons As MessageBoxButtons, icon As MessageBoxIcon) As DialogResult
            Return MessageBox.Show(owner, text, caption, buttons, icon)
        End Function
    End Class

End Namespace
