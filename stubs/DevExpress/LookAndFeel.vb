' Stand-in for DevExpress WinForms (DevExpress.LookAndFeel): skin settings, kept as plain properties.

Namespace DevExpress.LookAndFeel

    Public Enum LookAndFeelStyle
        Flat
        UltraFlat
        Style3D
        Office2003
        Skin
    End Enum

    ''' <summary>A control's or form's skin settings; the stand-in draws no skins.</summary>
    Public Class UserLookAndFeel
        Public Property SkinName As String = ""
        Public Property Style As LookAndFeelStyle = LookAndFeelStyle.Skin
        Public Property UseDefaultLookAndFeel As Boolean = True
        Public Property UseWindowsXPTheme As Boolean
        Public Property SkinMaskColor As Color
        Public Property SkinMaskColor2 As Color

        Public Sub SetSkinStyle(skinName As String)
            Me.SkinName = skinName
        End Sub

        Public Shared ReadOnly Property [Default] As New UserLookAndFeel
    End Class

End Namespace
