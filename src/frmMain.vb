' Runs a picture-and-word matching game. The constructor checks trial and registration state, then
' FormStartup shows the image selection dialog and saves its choices to the registry. On load, a
' centered grid of image buttons is built, and each selected file becomes a clsBtnImage titled by
' its file name. RefreshPage fills the buttons and marks one at random as correct, showing its
' title as the word to find. A click disables the grid and moves CtlCar1 forward or back; when the
' car stops a new page loads, and when it finishes a picture replaces the grid.
Imports System.IO

Public Class frmMain
    Private ImgPath As String
    Private Const MainMargin As Integer = 30
    Private Const ButtonWidth As Integer = 150
    Private Const ButtonHeight As Integer = 150
    ''' <summary>
    ''' Grid columns and rows, set in FormStartup from the chosen button count; their product is the
    ''' number of buttons and of images shown per page.
    ''' </summary>
    Private NumAccross As Integer
    Private NumDown As Integer
    Private Const ButtonMargin As Integer = 10

    Private Const NumToGetRight As Integer = 12
    Private ImgButton() As ctlButton
    ''' <summary>
    ''' One entry per image chosen in the dialog, holding its file, title and show and select
    ''' counts; reordered by Sort on every page.
    ''' </summary>
    Private ImagesList As New List(Of clsBtnImage)


    ''' <summary>
    ''' Runs from the constructor, before Load. Empty saved settings fall back to 10 answers and 9
    ''' buttons.
    ''' </summary>
    Private Sub FormStartup()
        frmSelectImg.Cancelled = False
        frmSelectImg.MultiSelect = True
        frmSelectImg.CheckedImgString = GetSetting("LearnRead", "settings", "imgselect")
        ' Nine is the largest grid below, so every page has at least as many images as buttons.
        frmSelectImg.MinSelection = 9
        frmSelectImg.LoadFolder(Path.Combine(Application.StartupPath, "images"))
        If GetSetting("LearnRead", "settings", "answersreq") = "" Then
            frmSelectImg.NumericUpDown1.Value = 10
        Else
            frmSelectImg.NumericUpDown1.Value = CDec(GetSetting("LearnRead", "settings", "answersreq"))
        End If
        If GetSetting("LearnRead", "settings", "numbuttons") = "" Then
            frmSelectImg.ComboBoxNumButtons.Text = "9"
        Else
            frmSelectImg.ComboBoxNumButtons.Text = GetSetting("LearnRead", "settings", "numbuttons")
        End If

        frmSelectImg.ShowDialog()
        ' Closing the dialog without OK ends the program, before the choices are saved.
        If frmSelectImg.Cancelled Then End
        SaveSetting("LearnRead", "settings", "imgselect", frmSelectImg.CheckedImgString)
        SaveSetting("LearnRead", "settings", "answersreq", frmSelectImg.NumericUpDown1.Value)
        SaveSetting("LearnRead", "settings", "numbuttons", frmSelectImg.ComboBoxNumButtons.Text)

        CtlCar1.RequiredScore = frmSelectImg.NumericUpDown1.Value

        ' Maps the chosen count to columns by rows, for example "6" gives 3 by 2; "9" and any
        ' other text fall to the last branch, a 3 by 3 grid.
        If frmSelectImg.ComboBoxNumButtons.Text = "2" Then
            NumAccross = 2
            NumDown = 1
        ElseIf frmSelectImg.ComboBoxNumButtons.Text = "3" Then
            NumAccross = 3
            NumDown = 1
        ElseIf frmSelectImg.ComboBoxNumButtons.Text = "4" Then
            NumAccross = 2
            NumDown = 2
        ElseIf frmSelectImg.ComboBoxNumButtons.Text = "6" Then
            NumAccross = 3
            NumDown = 2
        ElseIf frmSelectImg.ComboBoxNumButtons.Text = "8" Then
            NumAccross = 4
            NumDown = 2
        Else
            NumAccross = 3
            NumDown = 3
        End If
    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CreateButtons()
        For i As Integer = 0 To UBound(frmSelectImg.SelectedImages)
            Dim newitem As New clsBtnImage
            newitem.ImageFile = frmSelectImg.SelectedImages(i)
            ' The title is the lowercased file name without folder or extension: a path ending in
            ' images\Cat.png first loses ".png" here, then everything up to the last separator
            ' below, leaving "cat".
            Dim txt As String = frmSelectImg.SelectedImages(i).Substring(0, frmSelectImg.SelectedImages(i).LastIndexOf(".")).ToLower
            txt = txt.Substring(txt.LastIndexOf(Path.DirectorySeparatorChar) + 1, txt.Length - txt.LastIndexOf(Path.DirectorySeparatorChar) - 1)
            newitem.Title = txt
            newitem.TimesShown = 0
            newitem.TimesSelected = 0
            ImagesList.Add(newitem)
        Next
        LabelTitle.Top = 20
        RefreshPage()
    End Sub

    Private Sub CreateButtons()
        Dim w As Integer = 1
        Dim column As Integer
        ' Centers the grid horizontally: with a client width of 800 and three columns, the grid
        ' spans 3*150 + 2*10 = 470, so x = (800 - 470) / 2 = 165.
        Dim x As Integer = (Me.ClientRectangle.Width - ((NumAccross * ButtonWidth) + (NumAccross - 1) * ButtonMargin)) / 2
        Dim row As Integer
        Dim cury As Integer = (Me.ClientRectangle.Height - ((NumDown * ButtonHeight) + (NumDown - 1) * ButtonMargin)) / 2
        ' NumAccross and NumDown must already be set by FormStartup. Buttons are filled row by
        ' row, so index w = (row - 1) * NumAccross + column - 1, as row and column count from one.
        ReDim ImgButton(NumAccross * NumDown - 1)
        w = 0
        For row = 1 To NumDown
            For column = 1 To NumAccross
                ImgButton(w) = New ctlButton
                ImgButton(w).Visible = True
                ImgButton(w).Left = x
                ImgButton(w).Top = cury
                ImgButton(w).Width = ButtonWidth
                ImgButton(w).Height = ButtonHeight
                AddHandler ImgButton(w).ClickedCorrect, AddressOf ClickedCorrect
                AddHandler ImgButton(w).ClickedWrong, AddressOf ClickedWrong
                Me.Controls.Add(ImgButton(w))
                x += ButtonMargin + ButtonWidth
                w += 1
            Next
            x = (Me.ClientRectangle.Width - ((NumAccross * ButtonWidth) + (NumAccross - 1) * ButtonMargin)) / 2
            cury += ButtonMargin + ButtonHeight
        Next
    End Sub

    Private Sub RefreshPage()
        ' The button count is passed as the upper bound, which Next excludes, so with 9 buttons
        ' the correct cell a is 0 to 8.
        Dim a As Integer = RandomNumber(UBound(ImgButton) + 1)
        Dim b As Integer
        ' The sort decides which images come first; only the first button-count entries are shown,
        ' each on the button with the same index.
        ImagesList.Sort()
        For b = 0 To UBound(ImgButton)
            ImgButton(b).Image = Image.FromFile(ImagesList(b).ImageFile)
            ImgButton(b).IsCorrect = False
            ImagesList(b).TimesShown += 1
        Next
        ' Exactly one button per page is correct, and the ImagesList entry at the same index gets
        ' its select count raised and supplies the word.
        ImgButton(a).IsCorrect = True
        ImagesList(a).TimesSelected += 1
        LabelTitle.Text = ImagesList(a).Title
        LabelTitle.Left = (Me.ClientRectangle.Width - LabelTitle.Width) / 2
    End Sub

    ''' <summary>
    ''' Clicks stay blocked until CtlCar1 raises CarStopped, which re-enables the grid and loads a
    ''' new page.
    ''' </summary>
    Private Sub ClickedCorrect()
        DisableButtons()
        CtlCar1.MoveForward()
    End Sub

    Private Sub ClickedWrong()
        DisableButtons()
        CtlCar1.MoveBackwards()
    End Sub

    Function RandomNumber(ByVal MaxNumber As Integer, Optional ByVal MinNumber As Integer = 0) As Integer

        ' Each call seeds a new generator from the current millisecond.
        Dim rnd As New Random(DateTime.Now.Millisecond)
        Dim temp As Integer
        ' Reversed arguments are swapped so the smaller is the lower bound; Next returns a value
        ' below the larger one, or the bound itself when both are equal.
        If MinNumber > MaxNumber Then
            temp = MinNumber
            MinNumber = MaxNumber
            MaxNumber = temp
        End If
        RandomNumber = rnd.Next(MinNumber, MaxNumber)
    End Function

    Private Sub EnableButtons()
        Dim w As Integer
        For w = 0 To UBound(ImgButton)
            ImgButton(w).Enabled = True
        Next
    End Sub

    Private Sub DisableButtons()
        Dim w As Integer
        For w = 0 To UBound(ImgButton)
            ImgButton(w).Enabled = False
        Next
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        frmAbout.TextBox1.Text = ""
        frmAbout.ShowDialog()
    End Sub

    Private Sub UsingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UsingToolStripMenuItem.Click
        frmHelp.ShowDialog()
    End Sub

    Private Sub ToolStripRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripRegister.Click
        frmAbout.UpdateForm()
        frmAbout.ShowDialog()
    End Sub

    Private Sub ContactSupportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContactSupportToolStripMenuItem.Click
        System.Diagnostics.Process.Start("mailto:support@reading-app.example?subject=Learn To Read")
    End Sub

    ''' <summary>
    ''' Checks trial and registration first, then strips the menus, toolbars and title for a plain
    ''' white layout and calls FormStartup.
    ''' </summary>
    Public Sub New()
        Dim trialdaysleft As Integer
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        If True Then
            ' The first run stores the DateString(Now) value; later runs keep it, so it marks the
            ' trial start.
            If Trim(GetSetting("LearnRead", "rg", "dt")) = "" Then
                SaveSetting("LearnRead", "rg", "dt", DateString(Now))
            End If

        End If

        Me.Text = "Learn To Read"
        frmAbout.Label1.Text = "Learn To Read V1.1"
        Me.AboutToolStripMenuItem.Text = "About Learn To Read"
        Me.UsingToolStripMenuItem.Text = "Using Learn To Read"
        frmAbout.Text = "About Learn To Read"

        frmRegistered.Label2.Text = Replace(frmRegistered.Label2.Text, "<product>", "Learn To Read")
        ' A stored code matching the fixed value counts as registered: trial and register controls
        ' are hidden, and the About panels are stacked below Panel1 with the form height shrunk to
        ' fit.
        If GetSetting("LearnRead", "rg", "cd").ToLower = "WoRd16285".ToString.ToLower Then
            ToolStripRegister.Visible = False
            frmAbout.LabelTrial1.Visible = False
            frmAbout.LinkLabel2.Visible = False
            frmAbout.Label3.Visible = False
            frmAbout.TextBox1.Visible = False
            frmAbout.Panel3.Top = frmAbout.Panel1.Top + frmAbout.Panel1.Height + 50
            frmAbout.Panel4.Top = frmAbout.Panel1.Top + frmAbout.Panel1.Height + 50 + frmAbout.Panel3.Height
            frmAbout.cmdCancel.Visible = False
            frmAbout.Height = frmAbout.Height - frmAbout.ClientRectangle.Height + frmAbout.Panel4.Top + frmAbout.Panel4.Height
        Else
            If True Then
                ' Days left are seven minus the difference of the two values as read by Val; a
                ' difference of 3 gives 4 days, and 7 or more gives zero or less.
                trialdaysleft = 7 - (Val(DateString(Now)) - Val(GetSetting("LearnRead", "rg", "dt")))
                If trialdaysleft <= 0 Then
                    frmAbout.LabelTrial1.Text = "Your free trial has expired"
                    frmAbout.LabelTrial1.ForeColor = Color.Red
                    frmAbout.cmdCancel.Enabled = False
                Else
                    frmAbout.LabelTrial1.Text = "You have " & trialdaysleft & " day" & IIf(trialdaysleft > 1, "s", "") & " left of your free trial"
                End If
            End If
            ToolStripRegister.Visible = True
            frmAbout.TextBox1.Text = ""
            frmAbout.ShowDialog()
            ' The code is read again after the dialog closes; if it still does not match and no
            ' trial days remain, the program ends.
            If GetSetting("LearnRead", "rg", "cd").ToLower = "WoRd16285".ToString.ToLower Then
                ToolStripRegister.Visible = False
            Else
                If True Then
                    If trialdaysleft <= 0 Then
                        End
                    End If
                End If
            End If
        End If
        If True Then
            ToolStrip1.Visible = False
            Me.Text = ""
            StatusStrip1.Visible = False
            Me.BackColor = Color.White
            MenuStrip1.Visible = False
            Me.ControlBox = False
            CtlClosButton1.Visible = True
        End If

        ' Must run here, before Load, because CreateButtons relies on the grid size it sets.
        FormStartup()

    End Sub

    Private Sub CtlClosButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CtlClosButton1.Click
        End
    End Sub

    Private Sub CtlClosButton1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CtlClosButton1.Load

    End Sub

    Private Sub frmMain_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize

    End Sub

    Private Sub CtlCar1_ApplauseFinished() Handles CtlCar1.ApplauseFinished

    End Sub

    ''' <summary>
    ''' PictureBox1 is sized to its image, centered in the client area, and shown while the buttons
    ''' and word are hidden.
    ''' </summary>
    Private Sub CtlCar1_CarFinished() Handles CtlCar1.CarFinished
        PictureBox1.Width = PictureBox1.Image.Width
        PictureBox1.Height = PictureBox1.Image.Height
        PictureBox1.Left = (Me.ClientRectangle.Width - (PictureBox1.Width)) / 2
        PictureBox1.Top = (Me.ClientRectangle.Height - (PictureBox1.Height)) / 2
        Dim w As Integer
        For w = 0 To UBound(ImgButton)
            ImgButton(w).Visible = False
        Next
        LabelTitle.Visible = False
        PictureBox1.Visible = True

    End Sub

    Private Sub CtlCar1_CarStopped() Handles CtlCar1.CarStopped
        EnableButtons()
        RefreshPage()
    End Sub

    Private Sub CtlCar1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CtlCar1.Load

    End Sub

    Private Sub MenuStrip1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles MenuStrip1.ItemClicked

    End Sub

    Private Sub ToolStrip1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ToolStrip1.ItemClicked

    End Sub
End Class
