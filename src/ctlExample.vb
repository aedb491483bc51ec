Imports FSUIPC

''' <summary>
''' The base of the example pages: the timer that updates a page while connected, and links to
''' the reference pages of the classes that the page shows.
''' </summary>
Public Class ctlExample
    Implements IExample

    Private Const ReferenceBaseAddress As String = "https://reference.example/fsuipc/"

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' referencePages is overridable and is read here in the base constructor, so a derived
        ' override runs before the derived class's field initializers and constructor body and
        ' must not rely on them; the base list is empty and adds no links.
        For Each page As String In referencePages
            Dim link As New LinkLabel With {.Text = page, .AutoSize = True}
            AddHandler link.LinkClicked, AddressOf referenceLink_LinkClicked
            pnlReferences.Controls.Add(link)
        Next
    End Sub

    Protected Overridable ReadOnly Property referencePages As List(Of String)
        Get
            Return New List(Of String)
        End Get
    End Property

    Protected Overridable Sub onConnected()
    End Sub

    Protected Overridable Sub timerMain_Tick(sender As Object, e As EventArgs)
    End Sub

    ''' <summary>
    ''' Does nothing while disconnected; onConnected runs before the timer starts, so the first tick
    ''' sees what it set up.
    ''' </summary>
    Public Overridable Sub StartExample() Implements IExample.StartExample
        If FSUIPCConnection.IsOpen Then
            onConnected()
            timerMain.Start()
        End If
    End Sub

    ''' <summary>
    ''' Stops the timer whether or not the page was started.
    ''' </summary>
    Public Overridable Sub StopExample() Implements IExample.StopExample
        timerMain.Stop()
    End Sub

    Private Sub referenceLink_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs)
        ' The link's own text is appended to the base address, so each page name forms the end of
        ' its address.
        Dim sInfo As New ProcessStartInfo(ReferenceBaseAddress + CType(sender, LinkLabel).Text)
        ' Shell execution lets the system open the address with its default handler instead of
        ' running it as a program.
        sInfo.UseShellExecute = True
        sInfo.Verb = "open"
        Process.Start(sInfo)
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
