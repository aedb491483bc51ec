Namespace AdvancedConcepts
Partial Class AC004_SendControls
    Inherits FSUIPCExampleCode_VB.ctlExample

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.lblLicense = New System.Windows.Forms.Label()
        Me.btnSettings = New System.Windows.Forms.Button()
        Me.btnRegister = New System.Windows.Forms.Button()
        Me.lstPagers = New System.Windows.Forms.ListBox()
        Me.btnEditPager = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblLicense
        '
        Me.lblLicense.Location = New System.Drawing.Point(16, 44)
        Me.lblLicense.Name = "lblLicense"
        Me.lblLicense.Size = New System.Drawing.Size(400, 23)
        Me.lblLicense.TabIndex = 1
        '
        'btnSettings
        '
        Me.btnSettings.Location = New System.Drawing.Point(16, 76)
        Me.btnSettings.Name = "btnSettings"
        Me.btnSettings.Size = New System.Drawing.Size(100, 30)
        Me.btnSettings.TabIndex = 2
        Me.btnSettings.Text = "Settings"
        '
        'btnRegister
        '
        Me.btnRegister.Location = New System.Drawing.Point(126, 76)
        Me.btnRegister.Name = "btnRegister"
        Me.btnRegister.Size = New System.Drawing.Size(100, 30)
        Me.btnRegister.TabIndex = 3
        Me.btnRegister.Text = "Register"
        '
        'lstPagers
        '
        Me.lstPagers.Location = New System.Drawing.Point(16, 120)
        Me.lstPagers.Name = "lstPagers"
        Me.lstPagers.Size = New System.Drawing.Size(210, 100)
        Me.lstPagers.TabIndex = 4
        '
        'btnEditPager
        '
        Me.btnEditPager.Location = New System.Drawing.Point(236, 120)
        Me.btnEditPager.Name = "btnEditPager"
        Me.btnEditPager.Size = New System.Drawing.Size(100, 30)
        Me.btnEditPager.TabIndex = 5
        Me.btnEditPager.Text = "Edit"
        '
        'AC004_SendControls
        '
        Me.Controls.Add(Me.lblLicense)
        Me.Controls.Add(Me.btnSettings)
        Me.Controls.Add(Me.btnRegister)
        Me.Controls.Add(Me.lstPagers)
        Me.Controls.Add(Me.btnEditPager)
        Me.Name = "AC004_SendControls"
        Me.ResumeLayout(False)

    End Sub

    Private lblLicense As Label
    Private WithEvents btnSettings As Button
    Private WithEvents btnRegister As Button
    Private lstPagers As ListBox
    Private WithEvents btnEditPager As Button
End Class
End Namespace
