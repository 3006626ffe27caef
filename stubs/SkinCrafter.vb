' Stand-in for DMSoft's SkinCrafter, the third-party component that skins the program's windows.
' It keeps the chosen skin and draws nothing.
Namespace Global.DMSoft

    Public Enum Skinset
        Classic
    End Enum

    Public Class SkinCrafterLight
        Inherits System.ComponentModel.Component

        Public Property Skin As Skinset
    End Class

End Namespace
