<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ctlExample
    Inherits System.Windows.Forms.UserControl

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
        Me.components = New System.ComponentModel.Container()
        Me.timerMain = New System.Windows.Forms.Timer(Me.components)
        Me.pnlReferences = New System.Windows.Forms.FlowLayoutPanel()
        Me.SuspendLayout()
        '
        'timerMain
        '
        Me.timerMain.Interval = 200
        AddHandler Me.timerMain.Tick, AddressOf Me.timerMain_Tick
        '
        'pnlReferences
        '
        Me.pnlReferences.Location = New System.Drawing.Point(16, 4)
        Me.pnlReferences.Name = "pnlReferences"
        Me.pnlReferences.Size = New System.Drawing.Size(811, 36)
        Me.pnlReferences.TabIndex = 0
        '
        'ctlExample
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.pnlReferences)
        Me.Name = "ctlExample"
        Me.Size = New System.Drawing.Size(852, 572)
        Me.ResumeLayout(False)

    End Sub

    Private timerMain As System.Windows.Forms.Timer
    Private pnlReferences As System.Windows.Forms.FlowLayoutPanel
End Class
