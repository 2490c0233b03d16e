''' <summary>
''' How to play, opened from the Help menu.
''' </summary>
Public Class frmHelp

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Me.Close()
    End Sub

End Class
