''' <summary>
''' The Help window, opened from the tray menu. Its text is set in the designer.
''' </summary>
Public Class fHelp

End Class
