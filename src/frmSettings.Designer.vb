<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSettings
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtSimbriefTO = New System.Windows.Forms.TextBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtStartOffset = New System.Windows.Forms.TextBox()
        Me.txtEndOffset = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtSimbriefID = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(102, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Simbrief timeout"
        '
        'txtSimbriefTO
        '
        Me.txtSimbriefTO.Location = New System.Drawing.Point(128, 53)
        Me.txtSimbriefTO.Name = "txtSimbriefTO"
        Me.txtSimbriefTO.Size = New System.Drawing.Size(100, 22)
        Me.txtSimbriefTO.TabIndex = 1
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(23, 160)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(181, 59)
        Me.btnSave.TabIndex = 2
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(212, 160)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 58)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(20, 93)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(161, 16)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Block Duration Start Offset"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(20, 122)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(158, 16)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Block Duration End Offset"
        '
        'txtStartOffset
        '
        Me.txtStartOffset.Location = New System.Drawing.Point(187, 87)
        Me.txtStartOffset.Name = "txtStartOffset"
        Me.txtStartOffset.Size = New System.Drawing.Size(100, 22)
        Me.txtStartOffset.TabIndex = 6
        '
        'txtEndOffset
        '
        Me.txtEndOffset.Location = New System.Drawing.Point(187, 116)
        Me.txtEndOffset.Name = "txtEndOffset"
        Me.txtEndOffset.Size = New System.Drawing.Size(100, 22)
        Me.txtEndOffset.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(20, 29)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(75, 16)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Simbrief ID:"
        '
        'txtSimbriefID
        '
        Me.txtSimbriefID.Location = New System.Drawing.Point(128, 22)
        Me.txtSimbriefID.Name = "txtSimbriefID"
        Me.txtSimbriefID.Size = New System.Drawing.Size(100, 22)
        Me.txtSimbriefID.TabIndex = 9
        '
        'frmSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(405, 247)
        Me.ControlBox = False
        Me.Controls.Add(Me.txtSimbriefID)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtEndOffset)
        Me.Controls.Add(Me.txtStartOffset)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.txtSimbriefTO)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmSettings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Settings"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents txtSimbriefTO As TextBox
    Friend WithEvents btnSave As Button
    Friend WithEvents btnCancel As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents txtStartOffset As TextBox
    Friend WithEvents txtEndOffset As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txtSimbriefID As TextBox
End Class
