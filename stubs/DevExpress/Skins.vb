' Stand-in for DevExpress.LookAndFeel, DevExpress.Skins, DevExpress.UserSkins and XtraEditors.WindowsFormsSettings:
' skins are names only (a fixed list); the chosen skin name is stored, nothing is repainted.
Imports System.Reflection

Namespace DevExpress.Skins
    Public Class SkinContainer
        Public Sub New(name As String)
            SkinName = name
        End Sub
        Public ReadOnly Property SkinName As String
    End Class

    Public Class SkinManager
        Public Shared ReadOnly Property [Default] As New SkinManager

        Public ReadOnly Property Skins As New List(Of SkinContainer)(
            {"DevExpress Style", "DevExpress Dark Style", "Office 2019 Colorful", "Office 2019 Black", "Office 2019 White",
             "Visual Studio 2013 Blue", "Visual Studio 2013 Dark", "The Bezier", "Basic", "Seven Classic", "Winter Joy", "Springtime"}.
             Select(Function(n) New SkinContainer(n)))
    End Class
End Namespace

Namespace DevExpress.LookAndFeel
    Public Class UserLookAndFeel
        Public Shared ReadOnly Property [Default] As New UserLookAndFeel
        Public Property SkinName As String = "DevExpress Style"

        Public Sub SetSkinStyle(skinName As String)
            Me.SkinName = skinName
        End Sub
    End Class
End Namespace

Namespace DevExpress.UserSkins
    Public Class BonusSkins
        ''' <summary>
        ''' Registers nothing here, while DevExpress adds the bonus skins at this call.
        ''' </summary>
        Public Shared Sub Register()
        End Sub
    End Class

    Public Class WinterJoy
    End Class
End Namespace

Namespace DevExpress.XtraEditors
    Public Class WindowsFormsSettings
        Public Shared ReadOnly Property DefaultLookAndFeel As LookAndFeel.UserLookAndFeel
            Get
                Return LookAndFeel.UserLookAndFeel.Default
            End Get
        End Property

        Public Shared Sub RegisterUserSkins(asm As Assembly)
        End Sub
    End Class
End Namespace
