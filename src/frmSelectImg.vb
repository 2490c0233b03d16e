''' <summary>
''' The dialog before each game: the pictures of a folder with a tick box each, the right answers
''' needed to finish, and the pictures on a page.
''' </summary>
Public Class frmSelectImg

    Private m_Folder As String
    Private m_Ticked() As String = {}

    Public MinSelection As Integer
    Public MultiSelect As Boolean
    Public Cancelled As Boolean

    ''' <summary>
    ''' The ticked file names joined by "|". Set before LoadFolder, it ticks those files; read, it
    ''' gives what is ticked now.
    ''' </summary>
    Public Property CheckedImgString() As String
        Get
            Return String.Join("|", CheckedListBox1.CheckedItems.Cast(Of String)().ToArray())
        End Get
        Set(ByVal value As String)
            m_Ticked = value.Split("|"c)
        End Set
    End Property

    'the full paths of the ticked files
    Public ReadOnly Property SelectedImages() As String()
        Get
            Return CheckedListBox1.CheckedItems.Cast(Of String)().Select(Function(f) IO.Path.Combine(m_Folder, f)).ToArray()
        End Get
    End Property

    Public Sub LoadFolder(ByVal folder As String)
        m_Folder = folder
        CheckedListBox1.Items.Clear()
        For Each f As String In IO.Directory.GetFiles(folder).OrderBy(Function(n) n)
            Select Case IO.Path.GetExtension(f).ToLower
                Case ".gif", ".bmp", ".jpg", ".png"
                    CheckedListBox1.Items.Add(IO.Path.GetFileName(f), Array.IndexOf(m_Ticked, IO.Path.GetFileName(f)) >= 0)
            End Select
        Next
    End Sub

    Private Sub CheckedListBox1_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles CheckedListBox1.ItemCheck
        'with MultiSelect off, ticking one picture clears the others
        If Not MultiSelect And e.NewValue = CheckState.Checked Then
            For Each i As Integer In CheckedListBox1.CheckedIndices.Cast(Of Integer)().ToArray()
                If i <> e.Index Then CheckedListBox1.SetItemChecked(i, False)
            Next
        End If
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        If CheckedListBox1.CheckedItems.Count < MinSelection Then
            MsgBox("Please tick at least " & MinSelection & " pictures.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub frmSelectImg_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Cancelled = (Me.DialogResult <> DialogResult.OK)
    End Sub

End Class
