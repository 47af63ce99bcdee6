''' <summary>
''' Mainfrm's background MDI child (BackPic). Its Name "BackImage" keeps IsFormLoaded from closing it.
''' </summary>
Public Class BackImage
End Class
