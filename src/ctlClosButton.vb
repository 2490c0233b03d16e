''' <summary>
''' The close mark at the right edge of the game. The mark is disabled, so a click on it reaches
''' the control and raises its Click, which the form handles.
''' </summary>
Public Class ctlClosButton

End Class
