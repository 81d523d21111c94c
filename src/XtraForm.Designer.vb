<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XtraForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XtraForm))
        Me.SiteCodeTxt = New DevExpress.XtraEditors.TextEdit()
        Me.MIDTxt = New DevExpress.XtraEditors.TextEdit()
        Me.SerialNumberTxt = New DevExpress.XtraEditors.TextEdit()
        Me.SerialNumberText = New System.Windows.Forms.Label()
        Me.SiteCodeText = New System.Windows.Forms.Label()
        Me.MIDText = New System.Windows.Forms.Label()
        Me.UnlockButton = New DevExpress.XtraEditors.SimpleButton()
        Me.StatusText = New System.Windows.Forms.Label()
        Me.DescriptionTxt = New DevExpress.XtraEditors.TextEdit()
        Me.ActivationCodeTxt = New DevExpress.XtraEditors.TextEdit()
        Me.EmailAddressText = New System.Windows.Forms.Label()
        Me.Emailtxt = New DevExpress.XtraEditors.TextEdit()
        Me.SerialHelp = New DevExpress.XtraEditors.SimpleButton()
        Me.EmailHelp = New DevExpress.XtraEditors.SimpleButton()
        Me.Timer = New System.Windows.Forms.Timer(Me.components)
        Me.DefaultLookAndFeel = New DevExpress.LookAndFeel.DefaultLookAndFeel(Me.components)
        CType(Me.SiteCodeTxt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MIDTxt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SerialNumberTxt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DescriptionTxt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ActivationCodeTxt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Emailtxt.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SiteCodeTxt
        '
        Me.SiteCodeTxt.Cursor = System.Windows.Forms.Cursors.Default
        Me.SiteCodeTxt.Enabled = False
        Me.SiteCodeTxt.Location = New System.Drawing.Point(33, 25)
        Me.SiteCodeTxt.Name = "SiteCodeTxt"
        Me.SiteCodeTxt.Properties.AllowFocused = False
        Me.SiteCodeTxt.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.SiteCodeTxt.Properties.Appearance.Options.UseBackColor = True
        Me.SiteCodeTxt.Size = New System.Drawing.Size(103, 20)
        Me.SiteCodeTxt.TabIndex = 0
        '
        'MIDTxt
        '
        Me.MIDTxt.Enabled = False
        Me.MIDTxt.Location = New System.Drawing.Point(253, 25)
        Me.MIDTxt.Name = "MIDTxt"
        Me.MIDTxt.Properties.AllowFocused = False
        Me.MIDTxt.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.MIDTxt.Properties.Appearance.Options.UseBackColor = True
        Me.MIDTxt.Size = New System.Drawing.Size(233, 20)
        Me.MIDTxt.TabIndex = 1
        '
        'SerialNumberTxt
        '
        Me.SerialNumberTxt.Location = New System.Drawing.Point(33, 72)
        Me.SerialNumberTxt.Name = "SerialNumberTxt"
        Me.SerialNumberTxt.Properties.AllowFocused = False
        Me.SerialNumberTxt.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.SerialNumberTxt.Properties.Appearance.Options.UseBackColor = True
        Me.SerialNumberTxt.Size = New System.Drawing.Size(453, 20)
        Me.SerialNumberTxt.TabIndex = 2
        '
        'SerialNumberText
        '
        Me.SerialNumberText.AutoSize = True
        Me.SerialNumberText.BackColor = System.Drawing.Color.Transparent
        Me.SerialNumberText.Location = New System.Drawing.Point(30, 56)
        Me.SerialNumberText.Name = "SerialNumberText"
        Me.SerialNumberText.Size = New System.Drawing.Size(72, 13)
        Me.SerialNumberText.TabIndex = 55
        Me.SerialNumberText.Text = "Serial number"
        '
        'SiteCodeText
        '
        Me.SiteCodeText.AutoSize = True
        Me.SiteCodeText.BackColor = System.Drawing.Color.Transparent
        Me.SiteCodeText.Cursor = System.Windows.Forms.Cursors.Default
        Me.SiteCodeText.Location = New System.Drawing.Point(30, 9)
        Me.SiteCodeText.Name = "SiteCodeText"
        Me.SiteCodeText.Size = New System.Drawing.Size(51, 13)
        Me.SiteCodeText.TabIndex = 53
        Me.SiteCodeText.Text = "Site code"
        '
        'MIDText
        '
        Me.MIDText.AutoSize = True
        Me.MIDText.BackColor = System.Drawing.Color.Transparent
        Me.MIDText.Location = New System.Drawing.Point(250, 9)
        Me.MIDText.Name = "MIDText"
        Me.MIDText.Size = New System.Drawing.Size(26, 13)
        Me.MIDText.TabIndex = 54
        Me.MIDText.Text = "MID"
        '
        'UnlockButton
        '
        Me.UnlockButton.AllowFocus = False
        Me.UnlockButton.Cursor = System.Windows.Forms.Cursors.Hand
        Me.UnlockButton.Location = New System.Drawing.Point(33, 152)
        Me.UnlockButton.Name = "UnlockButton"
        Me.UnlockButton.Size = New System.Drawing.Size(453, 42)
        Me.UnlockButton.TabIndex = 56
        Me.UnlockButton.Text = "Unlock Application"
        '
        'StatusText
        '
        Me.StatusText.AutoSize = True
        Me.StatusText.BackColor = System.Drawing.Color.Transparent
        Me.StatusText.Location = New System.Drawing.Point(30, 204)
        Me.StatusText.Name = "StatusText"
        Me.StatusText.Size = New System.Drawing.Size(94, 13)
        Me.StatusText.TabIndex = 58
        Me.StatusText.Text = "Status Description"
        '
        'DescriptionTxt
        '
        Me.DescriptionTxt.Enabled = False
        Me.DescriptionTxt.Location = New System.Drawing.Point(33, 220)
        Me.DescriptionTxt.Name = "DescriptionTxt"
        Me.DescriptionTxt.Properties.AllowFocused = False
        Me.DescriptionTxt.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.DescriptionTxt.Properties.Appearance.Options.UseBackColor = True
        Me.DescriptionTxt.Size = New System.Drawing.Size(453, 20)
        Me.DescriptionTxt.TabIndex = 57
        Me.DescriptionTxt.TabStop = False
        '
        'ActivationCodeTxt
        '
        Me.ActivationCodeTxt.Location = New System.Drawing.Point(33, 268)
        Me.ActivationCodeTxt.Name = "ActivationCodeTxt"
        Me.ActivationCodeTxt.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.ActivationCodeTxt.Properties.Appearance.Options.UseBackColor = True
        Me.ActivationCodeTxt.Size = New System.Drawing.Size(452, 20)
        Me.ActivationCodeTxt.TabIndex = 61
        Me.ActivationCodeTxt.Visible = False
        '
        'EmailAddressText
        '
        Me.EmailAddressText.AutoSize = True
        Me.EmailAddressText.BackColor = System.Drawing.Color.Transparent
        Me.EmailAddressText.Location = New System.Drawing.Point(30, 105)
        Me.EmailAddressText.Name = "EmailAddressText"
        Me.EmailAddressText.Size = New System.Drawing.Size(73, 13)
        Me.EmailAddressText.TabIndex = 64
        Me.EmailAddressText.Text = "Email Address"
        '
        'Emailtxt
        '
        Me.Emailtxt.Location = New System.Drawing.Point(33, 121)
        Me.Emailtxt.Name = "Emailtxt"
        Me.Emailtxt.Properties.AllowFocused = False
        Me.Emailtxt.Properties.Appearance.BackColor = System.Drawing.Color.White
        Me.Emailtxt.Properties.Appearance.Options.UseBackColor = True
        Me.Emailtxt.Size = New System.Drawing.Size(453, 20)
        Me.Emailtxt.TabIndex = 63
        '
        'SerialHelp
        '
        Me.SerialHelp.AllowFocus = False
        Me.SerialHelp.Location = New System.Drawing.Point(492, 72)
        Me.SerialHelp.Name = "SerialHelp"
        Me.SerialHelp.Size = New System.Drawing.Size(20, 20)
        Me.SerialHelp.TabIndex = 67
        Me.SerialHelp.Text = "?"
        '
        'EmailHelp
        '
        Me.EmailHelp.AllowFocus = False
        Me.EmailHelp.Location = New System.Drawing.Point(492, 121)
        Me.EmailHelp.Name = "EmailHelp"
        Me.EmailHelp.Size = New System.Drawing.Size(20, 20)
        Me.EmailHelp.TabIndex = 69
        Me.EmailHelp.Text = "?"
        '
        'Timer
        '
        Me.Timer.Enabled = True
        '
        'DefaultLookAndFeel
        '
        Me.DefaultLookAndFeel.LookAndFeel.SkinName = "Office 2013"
        '
        'XtraForm
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(521, 200)
        Me.Controls.Add(Me.EmailHelp)
        Me.Controls.Add(Me.SerialHelp)
        Me.Controls.Add(Me.EmailAddressText)
        Me.Controls.Add(Me.Emailtxt)
        Me.Controls.Add(Me.ActivationCodeTxt)
        Me.Controls.Add(Me.StatusText)
        Me.Controls.Add(Me.DescriptionTxt)
        Me.Controls.Add(Me.UnlockButton)
        Me.Controls.Add(Me.SerialNumberText)
        Me.Controls.Add(Me.SiteCodeText)
        Me.Controls.Add(Me.MIDText)
        Me.Controls.Add(Me.SerialNumberTxt)
        Me.Controls.Add(Me.MIDTxt)
        Me.Controls.Add(Me.SiteCodeTxt)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.LookAndFeel.SkinName = "Office 2013"
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "XtraForm"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SELLAZA Activation Center"
        Me.TopMost = True
        CType(Me.SiteCodeTxt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MIDTxt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SerialNumberTxt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DescriptionTxt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ActivationCodeTxt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Emailtxt.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents SiteCodeTxt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MIDTxt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SerialNumberTxt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SerialNumberText As System.Windows.Forms.Label
    Friend WithEvents SiteCodeText As System.Windows.Forms.Label
    Friend WithEvents MIDText As System.Windows.Forms.Label
    Friend WithEvents UnlockButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents StatusText As System.Windows.Forms.Label
    Friend WithEvents DescriptionTxt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ActivationCodeTxt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents EmailAddressText As System.Windows.Forms.Label
    Friend WithEvents Emailtxt As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SerialHelp As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EmailHelp As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Timer As System.Windows.Forms.Timer
    Friend WithEvents DefaultLookAndFeel As DevExpress.LookAndFeel.DefaultLookAndFeel
End Class
