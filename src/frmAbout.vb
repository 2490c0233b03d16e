''' <summary>
''' The trial and registration dialog, shown at every start while no accepted code is stored; also
''' the About box and the Register button's dialog. frmMain fills in its texts and, once a code is
''' stored, hides the trial controls.
''' </summary>
Public Class frmAbout

    'readies the dialog for a code to be typed
    Public Sub UpdateForm()
        TextBox1.Text = ""
        Me.ActiveControl = TextBox1
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' With nothing typed OK only closes the dialog. A typed code is compared as frmMain compares
    ''' the stored one, both sides lowercased: a right one is stored where frmMain reads it and
    ''' thanked for, a wrong one is refused and the dialog stays open.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        If TextBox1.Text = "" Then
            Me.Close()
        ElseIf TextBox1.Text.ToLower = "WoRd16285".ToString.ToLower Then
            SaveSetting("LearnRead", "rg", "cd", TextBox1.Text)
            frmRegistered.ShowDialog()
            Me.Close()
        Else
            MsgBox("That registration code is not valid.", MsgBoxStyle.Exclamation)
        End If
    End Sub

End Class
