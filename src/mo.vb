''' <summary>
''' About window, opened by Sobre > Organizador.
''' </summary>
Public Class mo

End Class
