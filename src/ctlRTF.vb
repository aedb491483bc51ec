''' <summary>
''' A user control that shows rich text from the application's resources and plugs into the IExample
''' interface. Setting ResourceName looks up a resource string by that key and loads it into
''' richTextBox1, and the link handler opens clicked link text through the shell. The interface
''' members forward Name, Parent, Show and Hide to the control itself; StartExample and StopExample
''' do nothing. DBPanel is a panel with double buffering turned on.
''' </summary>
Public Class ctlRTF
    Implements IExample
    Private m_resourceName As String = Nothing

    Public Property ResourceName() As String
        Get
            Return m_resourceName
        End Get
        Set(ByVal value As String)
            m_resourceName = value
            ' The name is used as a resource key, and the string it returns is parsed as RTF
            ' markup.
            richTextBox1.Rtf = My.Resources.ResourceManager.GetString(value)
        End Set
    End Property

    Public Sub SetDocking()
        Me.Dock = DockStyle.Fill
        ' This fills the host and keeps the text 16 pixels from its left edge.
        Me.Padding = New Padding(16, 0, 0, 0)
    End Sub
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub StartExample() Implements IExample.StartExample

    End Sub

    Public Sub StopExample() Implements IExample.StopExample

    End Sub

    Private Sub richTextBox1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkClickedEventArgs)
        ' Shell execution with the "open" verb lets the system choose the program for the link,
        ' such as a browser for a web address.
        Dim sInfo = New System.Diagnostics.ProcessStartInfo(e.LinkText)
        sInfo.UseShellExecute = True
        sInfo.Verb = "open"

        System.Diagnostics.Process.Start(sInfo)
    End Sub

    Private Sub IExample_Hide() Implements IExample.Hide
        Me.Hide()
    End Sub

    Private Sub IExample_Show() Implements IExample.Show
        Me.Show()
    End Sub

    Private Property IExample_Name() As String Implements IExample.Name
        Get
            Return Me.Name
        End Get
        Set(ByVal value As String)
            Me.Name = value
        End Set
    End Property

    Private Property IExample_Parent() As Control Implements IExample.Parent
        Get
            Return Me.Parent
        End Get
        Set(ByVal value As Control)
            Me.Parent = value
        End Set
    End Property
End Class

Public Class DBPanel
    Inherits Panel
    Public Sub New()
        ' Drawing off-screen first reduces flicker when the panel repaints.
        DoubleBuffered = True
    End Sub

End Class
