Namespace LonLatHelperClasses
Partial Class LL003_UsingLatLonAreas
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LL003_UsingLatLonAreas))
        Me.label12 = New System.Windows.Forms.Label()
        Me.groupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtAtEGJJGate = New System.Windows.Forms.TextBox()
        Me.label4 = New System.Windows.Forms.Label()
        Me.txtOnEGJJRunway = New System.Windows.Forms.TextBox()
        Me.txtAtKMDW = New System.Windows.Forms.TextBox()
        Me.txtPlayerLocation = New System.Windows.Forms.TextBox()
        Me.label2 = New System.Windows.Forms.Label()
        Me.label3 = New System.Windows.Forms.Label()
        Me.label1 = New System.Windows.Forms.Label()
        Me.label5 = New System.Windows.Forms.Label()
        Me.pictureBox1 = New System.Windows.Forms.PictureBox()
        Me.label6 = New System.Windows.Forms.Label()
        Me.label7 = New System.Windows.Forms.Label()
        Me.groupBox1.SuspendLayout()
        CType(Me.pictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'label12
        '
        Me.label12.Location = New System.Drawing.Point(16, 44)
        Me.label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.label12.Name = "label12"
        Me.label12.Size = New System.Drawing.Size(811, 46)
        Me.label12.TabIndex = 27
        Me.label12.Text = "There are two area classes FsLatLonQuadrilateral and FsCircle that represent area" &
    "s in the Flight Sim world."
        '
        'groupBox1
        '
        Me.groupBox1.Controls.Add(Me.txtAtEGJJGate)
        Me.groupBox1.Controls.Add(Me.label4)
        Me.groupBox1.Controls.Add(Me.txtOnEGJJRunway)
        Me.groupBox1.Controls.Add(Me.txtAtKMDW)
        Me.groupBox1.Controls.Add(Me.txtPlayerLocation)
        Me.groupBox1.Controls.Add(Me.label2)
        Me.groupBox1.Controls.Add(Me.label3)
        Me.groupBox1.Controls.Add(Me.label1)
        Me.groupBox1.Enabled = False
        Me.groupBox1.Location = New System.Drawing.Point(19, 413)
        Me.groupBox1.Name = "groupBox1"
        Me.groupBox1.Size = New System.Drawing.Size(808, 146)
        Me.groupBox1.TabIndex = 28
        Me.groupBox1.TabStop = False
        '
        'txtAtEGJJGate
        '
        Me.txtAtEGJJGate.Location = New System.Drawing.Point(300, 110)
        Me.txtAtEGJJGate.Name = "txtAtEGJJGate"
        Me.txtAtEGJJGate.ReadOnly = True
        Me.txtAtEGJJGate.Size = New System.Drawing.Size(106, 23)
        Me.txtAtEGJJGate.TabIndex = 10
        Me.txtAtEGJJGate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'label4
        '
        Me.label4.AutoSize = True
        Me.label4.Location = New System.Drawing.Point(11, 113)
        Me.label4.Name = "label4"
        Me.label4.Size = New System.Drawing.Size(181, 17)
        Me.label4.TabIndex = 9
        Me.label4.Text = "Player at Gate 03 at EGJJ?"
        '
        'txtOnEGJJRunway
        '
        Me.txtOnEGJJRunway.Location = New System.Drawing.Point(300, 81)
        Me.txtOnEGJJRunway.Name = "txtOnEGJJRunway"
        Me.txtOnEGJJRunway.ReadOnly = True
        Me.txtOnEGJJRunway.Size = New System.Drawing.Size(106, 23)
        Me.txtOnEGJJRunway.TabIndex = 8
        Me.txtOnEGJJRunway.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAtKMDW
        '
        Me.txtAtKMDW.Location = New System.Drawing.Point(300, 52)
        Me.txtAtKMDW.Name = "txtAtKMDW"
        Me.txtAtKMDW.ReadOnly = True
        Me.txtAtKMDW.Size = New System.Drawing.Size(106, 23)
        Me.txtAtKMDW.TabIndex = 8
        Me.txtAtKMDW.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPlayerLocation
        '
        Me.txtPlayerLocation.Location = New System.Drawing.Point(300, 22)
        Me.txtPlayerLocation.Name = "txtPlayerLocation"
        Me.txtPlayerLocation.ReadOnly = True
        Me.txtPlayerLocation.Size = New System.Drawing.Size(348, 23)
        Me.txtPlayerLocation.TabIndex = 8
        '
        'label2
        '
        Me.label2.AutoSize = True
        Me.label2.Location = New System.Drawing.Point(11, 84)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(219, 17)
        Me.label2.TabIndex = 2
        Me.label2.Text = "Player on runway 09/27 at EGJJ?"
        '
        'label3
        '
        Me.label3.AutoSize = True
        Me.label3.Location = New System.Drawing.Point(11, 58)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(209, 17)
        Me.label3.TabIndex = 2
        Me.label3.Text = "Player within bounds of KMDW?"
        '
        'label1
        '
        Me.label1.AutoSize = True
        Me.label1.Location = New System.Drawing.Point(11, 25)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(106, 17)
        Me.label1.TabIndex = 0
        Me.label1.Text = "Player Location"
        '
        'label5
        '
        Me.label5.Location = New System.Drawing.Point(16, 251)
        Me.label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.label5.Name = "label5"
        Me.label5.Size = New System.Drawing.Size(811, 77)
        Me.label5.TabIndex = 29
        Me.label5.Text = resources.GetString("label5.Text")
        '
        'pictureBox1
        '
        Me.pictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pictureBox1.Image = CType(resources.GetObject("pictureBox1.Image"), System.Drawing.Image)
        Me.pictureBox1.Location = New System.Drawing.Point(571, 93)
        Me.pictureBox1.Name = "pictureBox1"
        Me.pictureBox1.Size = New System.Drawing.Size(256, 136)
        Me.pictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pictureBox1.TabIndex = 30
        Me.pictureBox1.TabStop = False
        '
        'label6
        '
        Me.label6.Location = New System.Drawing.Point(16, 93)
        Me.label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.label6.Name = "label6"
        Me.label6.Size = New System.Drawing.Size(548, 136)
        Me.label6.TabIndex = 27
        Me.label6.Text = resources.GetString("label6.Text")
        '
        'label7
        '
        Me.label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label7.Location = New System.Drawing.Point(16, 337)
        Me.label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.label7.Name = "label7"
        Me.label7.Size = New System.Drawing.Size(811, 83)
        Me.label7.TabIndex = 29
        Me.label7.Text = resources.GetString("label7.Text")
        '
        'LL003_UsingLatLonAreas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.Controls.Add(Me.pictureBox1)
        Me.Controls.Add(Me.label7)
        Me.Controls.Add(Me.label5)
        Me.Controls.Add(Me.groupBox1)
        Me.Controls.Add(Me.label6)
        Me.Controls.Add(Me.label12)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Name = "LL003_UsingLatLonAreas"
        Me.Size = New System.Drawing.Size(852, 572)
        Me.Controls.SetChildIndex(Me.label12, 0)
        Me.Controls.SetChildIndex(Me.label6, 0)
        Me.Controls.SetChildIndex(Me.groupBox1, 0)
        Me.Controls.SetChildIndex(Me.label5, 0)
        Me.Controls.SetChildIndex(Me.label7, 0)
        Me.Controls.SetChildIndex(Me.pictureBox1, 0)
        Me.groupBox1.ResumeLayout(False)
        Me.groupBox1.PerformLayout()
        CType(Me.pictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Private label12 As Label
    Private groupBox1 As GroupBox
    Private label1 As Label
    Private label3 As Label
    Private txtOnEGJJRunway As TextBox
    Private txtAtKMDW As TextBox
    Private txtPlayerLocation As TextBox
    Private txtAtEGJJGate As TextBox
    Private label4 As Label
    Private label2 As Label
    Private label5 As Label
    Private pictureBox1 As PictureBox
    Private label6 As Label
    Private label7 As Label
End Class
End Namespace
