''' <summary>
''' Thanks the user once a registration code is accepted. frmMain puts the product's name in place of &lt;product&gt;.
''' </summary>
Public Class frmRegistered

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Me.Close()
    End Sub

End Class
