''' <summary>
''' Declares an empty form class with no members or handlers of its own.
''' </summary>
Public Class FrmH5034MT_画像

End Class
