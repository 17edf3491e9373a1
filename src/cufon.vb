Imports System.Runtime.InteropServices
Imports System.Drawing.Text

Module cufon
    Private _pfc As PrivateFontCollection = Nothing
    Public ReadOnly Property GetInstance(ByVal Size As Single, ByVal style As FontStyle) As Font
        Get
            If _pfc Is Nothing Then LoadFont()
            Return New Font(_pfc.Families(0), Size, style)
        End Get
    End Property
    Private Sub LoadFont()
        Try
            _pfc = New PrivateFontCollection
            Dim FontMemPointer As IntPtr = _
                          Marshal.AllocCoTaskMem(My.Resources.digital_7.Length)
            Marshal.Copy(My.Resources.digital_7, 0, FontMemPointer, My.Resources.digital_7.Length)
            _pfc.AddMemoryFont(FontMemPointer, My.Resources.digital_7.Length)
            ' The memory is not freed: the collection reads the font from it for as long as it lives.
        Catch ex As Exception

        End Try
    End Sub
End Module
