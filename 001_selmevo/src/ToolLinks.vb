''' <summary>
''' A side panel of numbered links under a title, used by MainFrm as Tools1 and Tools2. The child
''' windows switch each link on and off through Link(i); a click raises LinkClick(i).
''' </summary>
Public Class ToolLinks
    Inherits System.Windows.Forms.UserControl

    Public Event LinkClick(ByVal Index As Integer)
    Dim Links As New Dictionary(Of Integer, LinkLabel)
    Dim LabTitle As New Label

    Public Sub New()
        LabTitle.Dock = DockStyle.Top
        LabTitle.Font = New Font(Me.Font, FontStyle.Bold)
        LabTitle.Height = 24
        LabTitle.TextAlign = ContentAlignment.MiddleLeft
        Me.Controls.Add(LabTitle)
    End Sub

    Public Property Title() As String
        Get
            Return LabTitle.Text
        End Get
        Set(ByVal value As String)
            LabTitle.Text = value
        End Set
    End Property

    ''' <summary>
    ''' Sets the links: the texts separated by commas are links 1, 2, 3 ... in that order; an
    ''' empty text leaves its number without a link.
    ''' </summary>
    Public Sub SetLinks(ByVal Texts As String)
        Dim Items() As String = Split(Texts, ",")
        Dim i As Integer
        For i = 0 To Items.Length - 1
            If Trim(Items(i)) <> "" Then
                Dim Lnk As New LinkLabel
                Lnk.Text = Trim(Items(i))
                Lnk.Tag = i + 1
                Lnk.Enabled = False
                Lnk.Location = New Point(16, LabTitle.Height + 4 + Links.Count * 24)
                Lnk.AutoSize = True
                AddHandler Lnk.LinkClicked, AddressOf Lnk_LinkClicked
                Links.Add(i + 1, Lnk)
                Me.Controls.Add(Lnk)
            End If
        Next
    End Sub

    Public Property Link(ByVal Index As Integer) As Boolean
        Get
            Return Links.ContainsKey(Index) AndAlso Links(Index).Enabled
        End Get
        Set(ByVal value As Boolean)
            If Links.ContainsKey(Index) Then Links(Index).Enabled = value
        End Set
    End Property

    Private Sub Lnk_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs)
        RaiseEvent LinkClick(CType(sender, LinkLabel).Tag)
    End Sub
End Class
