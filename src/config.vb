''' <summary>
''' Settings dialog for /C or no argument; Cancel and Escape return Cancel.
''' </summary>
Public Class config

End Class
