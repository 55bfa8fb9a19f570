' Stand-in for DevExpress XtraTab (not available here): plain WinForms replacement with the members this program uses.
' XtraTabControl is a TabControl; a page with PageVisible = False is taken out of TabPages and put back in its place when shown.
Imports DevExpress.Utils

Namespace DevExpress.XtraTab

    Public Class TabPageChangedEventArgs
        Inherits EventArgs
        Public Sub New(ByVal prevPage As XtraTabPage, ByVal page As XtraTabPage)
            Me.PrevPage = prevPage
            Me.Page = page
        End Sub
        Public ReadOnly Property PrevPage As XtraTabPage
        Public ReadOnly Property Page As XtraTabPage
    End Class

    Public Delegate Sub TabPageChangedEventHandler(ByVal sender As Object, ByVal e As TabPageChangedEventArgs)

    Public Class PageAppearance
        Public ReadOnly Property Header As New AppearanceObject
    End Class

    Public Class XtraTabPageImageOptions
        Friend Owner As XtraTabPage
        Private _image As Image
        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                _image = value
                If Owner IsNot Nothing Then Owner.ApplyImage()
            End Set
        End Property
    End Class

    Public Class XtraTabPage
        Inherits TabPage

        Private _pageVisible As Boolean = True
        Private ReadOnly _imageOptions As New XtraTabPageImageOptions
        Friend Owner As XtraTabControl

        Public Sub New()
            _imageOptions.Owner = Me
            UseVisualStyleBackColor = True
        End Sub

        Public ReadOnly Property ImageOptions As XtraTabPageImageOptions
            Get
                Return _imageOptions
            End Get
        End Property

        ''' <summary>
        ''' Stored only: the tab header keeps its WinForms width, while in DevExpress this property
        ''' sets the header width.
        ''' </summary>
        Public Property TabPageWidth As Integer

        Public Property PageEnabled As Boolean
            Get
                Return Enabled
            End Get
            Set(value As Boolean)
                ' A WinForms page with Enabled False can still be selected, with its controls
                ' greyed out; in DevExpress a page with PageEnabled False cannot be selected at
                ' all.
                Enabled = value
            End Set
        End Property

        Public Property PageVisible As Boolean
            Get
                Return _pageVisible
            End Get
            Set(value As Boolean)
                If _pageVisible = value Then Return
                _pageVisible = value
                If Owner IsNot Nothing Then Owner.ApplyPageVisible(Me)
            End Set
        End Property

        Friend Sub ApplyImage()
            Dim tc = TryCast(Parent, XtraTabControl)
            If tc Is Nothing Then Return
            tc.ApplyImages()
        End Sub
    End Class

    Public Class XtraTabControl
        Inherits TabControl
        Implements ISupportInitialize

        Private ReadOnly _allPages As New List(Of XtraTabPage)
        Private _hiding As Boolean
        Private _prev As XtraTabPage
        Private _pending As XtraTabPage

        Public Event SelectedPageChanged As TabPageChangedEventHandler

        Public Sub New()
            ImageList = New ImageList With {.ColorDepth = ColorDepth.Depth32Bit, .ImageSize = New Size(16, 16)}
        End Sub

        ''' <summary>
        ''' These appearance objects and PaintStyleName are never applied to drawing here, unlike in
        ''' DevExpress, so the control is drawn as a plain WinForms TabControl.
        ''' </summary>
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property AppearancePage As New PageAppearance
        Public Property PaintStyleName As String = ""

        Public Property SelectedTabPage As XtraTabPage
            Get
                Return TryCast(SelectedTab, XtraTabPage)
            End Get
            Set(value As XtraTabPage)
                _pending = Nothing
                If value Is Nothing Then Return
                If TabPages.Contains(value) Then
                    SelectedTab = value
                    SyncPages()
                ElseIf value.PageVisible Then
                    _pending = value
                End If
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ApplyPending()
        End Sub

        ''' <summary>Selects a page the Designer chose before adding it.</summary>
        Private Sub ApplyPending()
            If _pending IsNot Nothing AndAlso TabPages.Contains(_pending) Then
                Dim p = _pending
                _pending = Nothing
                SelectedTab = p
            End If
            SyncPages()
        End Sub

        ''' <summary>Shows only the selected page (Mono leaves a re-inserted page visible over the selected one).</summary>
        Private Sub SyncPages()
            Dim sel = SelectedTab
            For Each p As TabPage In TabPages
                If p IsNot sel AndAlso p.Visible Then p.Visible = False
            Next
            If sel IsNot Nothing AndAlso Not sel.Visible Then sel.Visible = True
        End Sub

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            Dim page = TryCast(e.Control, XtraTabPage)
            If page Is Nothing OrElse _hiding Then Return
            page.Owner = Me
            If Not _allPages.Contains(page) Then _allPages.Add(page)
            If page.ImageOptions.Image IsNot Nothing Then ApplyImages()
            If Not page.PageVisible Then
                If IsHandleCreated Then
                    BeginInvoke(New Action(Sub() ApplyPageVisible(page)))
                End If
            End If
        End Sub

        Protected Overrides Sub OnControlRemoved(e As ControlEventArgs)
            MyBase.OnControlRemoved(e)
            Dim page = TryCast(e.Control, XtraTabPage)
            If page Is Nothing OrElse _hiding Then Return
            _allPages.Remove(page)
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            For Each p In _allPages.ToList()
                If Not p.PageVisible Then ApplyPageVisible(p)
            Next
            ApplyPending()
        End Sub

        ''' <summary>Takes a hidden page out of TabPages, or puts a shown one back in its designer order.</summary>
        Friend Sub ApplyPageVisible(ByVal page As XtraTabPage)
            _hiding = True
            Try
                If page.PageVisible Then
                    If TabPages.Contains(page) Then Return
                    Dim index = 0
                    For Each p In _allPages
                        If p Is page Then Exit For
                        If TabPages.Contains(p) Then index += 1
                    Next
                    Dim sel = SelectedTab
                    TabPages.Insert(index, page)
                    If sel IsNot Nothing AndAlso SelectedTab IsNot sel Then SelectedTab = sel
                Else
                    If TabPages.Contains(page) Then TabPages.Remove(page)
                End If
            Finally
                _hiding = False
            End Try
            ApplyPending()
        End Sub

        Friend Sub ApplyImages()
            For Each p In _allPages
                If p.ImageOptions.Image Is Nothing Then Continue For
                Dim key = p.GetHashCode().ToString()
                If Not ImageList.Images.ContainsKey(key) Then ImageList.Images.Add(key, p.ImageOptions.Image)
                p.ImageKey = key
            Next
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            SyncPages()
            Dim page = SelectedTabPage
            If page Is _prev Then Return
            Dim prev = _prev
            _prev = page
            RaiseEvent SelectedPageChanged(Me, New TabPageChangedEventArgs(prev, page))
        End Sub
    End Class

End Namespace
