' Stand-in for DevExpress XtraBars Docking2010 (not available here): plain WinForms replacement with the members this program uses.
Imports DevExpress.XtraEditors.ButtonPanel

Namespace DevExpress.XtraBars.Docking2010

    Public Enum ButtonStyle
        PushButton = 0
    End Enum

    Public Class BaseButtonEventArgs
        Inherits EventArgs
        Public Sub New(ByVal button As IBaseButton)
            Me.Button = button
        End Sub
        Public ReadOnly Property Button As IBaseButton
    End Class

    Public Delegate Sub BaseButtonEventHandler(ByVal sender As Object, ByVal e As BaseButtonEventArgs)

    Public Class WindowsUIButtonImageOptions
        Inherits DevExpress.XtraEditors.ButtonsPanelControl.ButtonImageOptions
    End Class

    ''' <summary>A button of a WindowsUIButtonPanel.</summary>
    Public Class WindowsUIButton
        Inherits BaseButton

        Public Sub New()
        End Sub

        Public Sub New(ByVal caption As String, ByVal useCaption As Boolean, ByVal imageOptions As WindowsUIButtonImageOptions,
                       ByVal style As ButtonStyle, ByVal toolTip As String, ByVal width As Integer, ByVal enabled As Boolean,
                       ByVal superTip As DevExpress.Utils.SuperToolTip, ByVal useImage As Boolean, ByVal checked As Boolean, ByVal visible As Boolean,
                       ByVal tag As Object, ByVal groupIndex As Integer, ByVal isLeft As Boolean)
            ' isLeft is ignored here, so the button flows in list order with the rest; in
            ' DevExpress it places the button in the panel's left-hand group.
            MyBase.New(caption, useCaption, imageOptions, style, toolTip, width, enabled, superTip, useImage, checked, visible, tag, groupIndex)
        End Sub
    End Class

    ''' <summary>A gap between buttons of a WindowsUIButtonPanel.</summary>
    Public Class WindowsUISeparator
        Inherits BaseButton

        Public Sub New()
        End Sub

        Public Sub New(ByVal superTip As DevExpress.Utils.SuperToolTip, ByVal visible As Boolean, ByVal groupIndex As Integer)
            ' Only visible is kept here; the superTip and groupIndex arguments are dropped, while
            ' DevExpress stores them on the separator.
            Me.Visible = visible
        End Sub
    End Class

    ''' <summary>A row of push buttons; a click raises ButtonClick with the button.</summary>
    Public Class WindowsUIButtonPanel
        Inherits FlowLayoutPanel

        Private ReadOnly _buttons As New ButtonCollection

        Public Event ButtonClick As ButtonEventHandler

        Public Sub New()
            AddHandler _buttons.CollectionChanged, Sub(s, e) BuildButtons()
            WrapContents = False
            AutoScroll = False
        End Sub

        Public ReadOnly Property Buttons As ButtonCollection
            Get
                Return _buttons
            End Get
        End Property

        Public Property AllowGlyphSkinning As Boolean
        Public Property ButtonInterval As Integer = 6

        Private Sub BuildButtons()
            SuspendLayout()
            For Each c As Control In Controls.Cast(Of Control).ToList()
                Controls.Remove(c)
                c.Dispose()
            Next
            For Each b As IBaseButton In _buttons
                If Not b.Properties.Visible Then Continue For
                If TypeOf b Is WindowsUISeparator Then
                    Controls.Add(New Label With {.Width = 2, .Height = 40, .BorderStyle = BorderStyle.Fixed3D, .Margin = New Padding(ButtonInterval \ 2, 3, ButtonInterval \ 2, 3)})
                    Continue For
                End If
                Dim btn As New Button With {.Text = b.Properties.Caption, .Image = b.Properties.Image, .Enabled = b.Properties.Enabled,
                                            .TextImageRelation = TextImageRelation.ImageAboveText, .AutoSize = True, .MinimumSize = New Size(60, 40),
                                            .Margin = New Padding(ButtonInterval \ 2, 3, ButtonInterval \ 2, 3), .Tag = b, .Name = b.Properties.Caption}
                Dim captured As IBaseButton = b
                AddHandler btn.Click, Sub(s, e) RaiseEvent ButtonClick(Me, New ButtonEventArgs(captured))
                Controls.Add(btn)
            Next
            ResumeLayout()
        End Sub
    End Class

End Namespace
