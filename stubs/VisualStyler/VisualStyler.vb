' Stand-in for the commercial SkinSoft VisualStyler skin renderer, which can't be had here.
' It holds only the members that FPROTECT's designer calls; it draws no skin and checks no licence.
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace SkinSoft.VisualStyler
    Public Class VisualStyler
        Inherits Component
        Implements ISupportInitialize

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Property HostForm As Form

        Public Property License As Licensing.VisualStylerLicense

        ' Keeps the form's own look: no style is loaded.
        Public Sub LoadVisualStyle(ByVal source As Object, ByVal styleName As String)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace SkinSoft.VisualStyler.Licensing
    Public Class VisualStylerLicense
    End Class
End Namespace
