' Bundles a draw code, a draw range, two date strings and an image into one object, filled once by
' the constructor.
Imports System.Security.Cryptography
Imports System.Drawing.Imaging
Imports System.Security.Permissions
Public Class Advert

    ''' <summary>
    ''' Each argument is stored as given, with no checks, so null strings or a null image are kept.
    ''' </summary>
    Public Sub New(drawcode As Integer, drawrange As String, date1 As String, date2 As String, image As Image)
        _drawCode = drawcode
        _drawRange = drawrange
        _date1 = date1
        _date2 = date2
        _image = image
    End Sub
    Public Sub test()

    End Sub

    Private _drawCode As Integer
    Private _drawRange As String
    Private _date1 As String
    Private _date2 As String
    Private _image As Image

End Class
