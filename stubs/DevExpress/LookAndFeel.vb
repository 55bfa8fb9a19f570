' Stand-in for DevExpress LookAndFeel (not available here): plain WinForms replacement with the members this program uses.
Namespace DevExpress.LookAndFeel

    ''' <summary>Skin settings of a control (looks only).</summary>
    Public Class UserLookAndFeel
        Public Property SkinName As String = ""
        Public Property UseDefaultLookAndFeel As Boolean = True
        Public Property UseWindowsXPTheme As Boolean
    End Class

    ''' <summary>The skin's named colours, as plain colours.</summary>
    Public NotInheritable Class DXSkinColors
        Private Sub New()
        End Sub

        Public NotInheritable Class ForeColors
            Private Sub New()
            End Sub
            Public Shared ReadOnly Property Critical As Color = Color.FromArgb(214, 57, 57)
            Public Shared ReadOnly Property Question As Color = Color.FromArgb(30, 110, 200)
            Public Shared ReadOnly Property Information As Color = Color.FromArgb(40, 120, 60)
        End Class

        Public NotInheritable Class FillColors
            Private Sub New()
            End Sub
            Public Shared ReadOnly Property Danger As Color = Color.FromArgb(236, 120, 120)
            Public Shared ReadOnly Property Success As Color = Color.FromArgb(120, 200, 120)
            Public Shared ReadOnly Property Warning As Color = Color.FromArgb(245, 200, 100)
        End Class
    End Class

End Namespace
