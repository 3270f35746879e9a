' Holds one bitmap behind a property whose backing field is Shared, so every instance reads and
' writes the same image.
Imports System.Drawing
Imports System.Drawing.Imaging

Namespace Charts
Public Class BitmapChart
    Private Shared _Bitmap As Bitmap
    Public Property Bitmap As Bitmap
        Get
            Return _Bitmap
        End Get
        Set(value As Bitmap)
            _Bitmap = value
        End Set
    End Property

    Public Property Name As String
        Get
            Return "x"
        End Get
        Set(value As String)
        End Set
    End Property
End Class
End Namespace
