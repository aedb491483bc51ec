<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Me.lstExamples = New System.Windows.Forms.ListBox()
        Me.btnConnect = New System.Windows.Forms.Button()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.pnlExample = New FSUIPCExampleCode_VB.DBPanel()
        Me.SuspendLayout()
        '
        'lstExamples
        '
        Me.lstExamples.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left, System.Windows.Forms.AnchorStyles)
        Me.lstExamples.Location = New System.Drawing.Point(12, 12)
        Me.lstExamples.Name = "lstExamples"
        Me.lstExamples.Size = New System.Drawing.Size(220, 520)
        Me.lstExamples.TabIndex = 0
        '
        'btnConnect
        '
        Me.btnConnect.Anchor = CType(System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left, System.Windows.Forms.AnchorStyles)
        Me.btnConnect.Location = New System.Drawing.Point(12, 545)
        Me.btnConnect.Name = "btnConnect"
        Me.btnConnect.Size = New System.Drawing.Size(100, 30)
        Me.btnConnect.TabIndex = 1
        Me.btnConnect.Text = "Connect"
        '
        'lblStatus
        '
        Me.lblStatus.Anchor = CType(System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left, System.Windows.Forms.AnchorStyles)
        Me.lblStatus.Location = New System.Drawing.Point(120, 552)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(112, 20)
        Me.lblStatus.TabIndex = 2
        Me.lblStatus.Text = "Not connected"
        '
        'pnlExample
        '
        Me.pnlExample.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.pnlExample.AutoScroll = True
        Me.pnlExample.Location = New System.Drawing.Point(240, 12)
        Me.pnlExample.Name = "pnlExample"
        Me.pnlExample.Size = New System.Drawing.Size(880, 563)
        Me.pnlExample.TabIndex = 3
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1132, 587)
        Me.Controls.Add(Me.lstExamples)
        Me.Controls.Add(Me.btnConnect)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.pnlExample)
        Me.Name = "frmMain"
        Me.Text = "FSUIPC Example Code"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lstExamples As ListBox
    Friend WithEvents btnConnect As Button
    Friend lblStatus As Label
    Friend pnlExample As FSUIPCExampleCode_VB.DBPanel
End Class
