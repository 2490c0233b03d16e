''' <summary>
''' Shows the dimmed image until the pointer enters, and on mouse down raises ClickedCorrect or
''' ClickedWrong according to IsCorrect.
''' </summary>
Public Class ctlButton

    Dim m_ImgHighlight As Bitmap
    Dim m_imgUnselect As Bitmap
    Private m_IsCorrect As Boolean

    'The unselected image is made by dimming the regular image to 80% brightness,
    'then moving each color 20% of the way towards gray
    Const UnselectBrightness As Double = 0.8
    Const UnselectGrayness As Double = 0.2

    'Raise events that are caught by the form
    Public Event ClickedCorrect()
    Public Event ClickedWrong()

    Public Property BorderColor() As Color
        Get
            Return (Me.BackColor)
        End Get
        Set(ByVal value As Color)
            Me.BackColor = value
        End Set
    End Property

    Public Property Image() As Bitmap
        Get
            Return (m_ImgHighlight)
        End Get
        Set(ByVal value As Bitmap)
            ' A value of Nothing leaves both bitmaps as they are and only shows the unselected one
            ' again.
            If Not (value Is Nothing) Then
                Dim NewPixel As Color
                Dim NewR, NewG, NewB, avg As Integer
                Dim gr As Graphics

                'first dispose of what was in the bitmap
                If Not (m_ImgHighlight Is Nothing) Then m_ImgHighlight.Dispose()
                If Not (m_imgUnselect Is Nothing) Then m_imgUnselect.Dispose()

                'make sure the image control (which we are going to draw on) is sized
                'correctly.  
                SizePictureBox()

                ' Both bitmaps take the box size at the moment Image is set. A later Resize moves
                ' the box but does not rebuild them.
                m_ImgHighlight = New Bitmap(PictureBox1.Width, PictureBox1.Height, _
                             Imaging.PixelFormat.Format32bppPArgb)

                gr = Graphics.FromImage(m_ImgHighlight)
                'Need to squeeze the center portion of the image
                'to a ratio that will fit in the box
                'So adjust the center portion to be consistent with the with/height ratio

                Dim CenterX, CenterY As Integer         'New Center int he middle of image
                Dim InWidth, InHeight As Integer         'input width, height adjusted

                CenterX = 0
                InWidth = value.Width
                'the formula below keeps the width the same, but changes the height of the center of image
                'to fit to the width/height ratio of the bitmap....top and bottom part of image might be cut off so no distortion
                InHeight = InWidth / (PictureBox1.Width / PictureBox1.Height)
                CenterY = (value.Height - InHeight) / 2

                'Cover the case where image is wider than tall.....
                'or width to height ration is less than the picture box width/height ration...
                'Adjust  so height is the same, narrow  value.Width to keep width/height ratio of box
                'Find center horizontally for new value.width
                If InHeight > value.Height Then
                    CenterY = 0
                    InHeight = value.Height
                    ' For example, a 400x300 image first gives InHeight 409, which is too tall, so
                    ' InWidth becomes 300*140/143 = 294 and CenterX 53.
                    InWidth = InHeight * (PictureBox1.Width / PictureBox1.Height)
                    CenterX = (value.Width - InWidth) / 2
                End If

                'Copy the image from To
                Dim srcRec As New Rectangle(CenterX, CenterY, InWidth, InHeight)
                Dim DestRec As New Rectangle(0, 0, PictureBox1.Width, PictureBox1.Height)

                gr.DrawImage(value, DestRec, srcRec, GraphicsUnit.Pixel)
                gr.Dispose()

                'show a blue border around it
                BorderColor = Color.Blue

                ' The setter takes ownership of the passed bitmap and disposes it, so the caller
                ' must not use it afterwards.
                value.Dispose()         'release resources in memory
                'next we make the unselect image by desaturating color
                m_imgUnselect = New Bitmap(m_ImgHighlight.Width, m_ImgHighlight.Height, _
                             Imaging.PixelFormat.Format32bppPArgb)

                For i = 0 To m_ImgHighlight.Width - 1
                    For j = 0 To m_ImgHighlight.Height - 1
                        NewPixel = m_ImgHighlight.GetPixel(i, j)
                        ' The Double arguments are rounded to Integer, so 255 dims to 204. Alpha
                        ' becomes 255, so transparency is not kept.
                        NewPixel = Color.FromArgb(UnselectBrightness * NewPixel.R, _
                                                  UnselectBrightness * NewPixel.G, _
                                                  UnselectBrightness * NewPixel.B)
                        'colors are whitened if closer to white
                        avg = (CInt(NewPixel.R) + NewPixel.G + NewPixel.B) / 3
                        ' With Perc between 0 and 1 the result lies between the channel and avg,
                        ' so it stays within the 0 to 255 range FromArgb requires.
                        NewR = FromNumToNum(NewPixel.R, avg, UnselectGrayness)
                        NewG = FromNumToNum(NewPixel.G, avg, UnselectGrayness)
                        NewB = FromNumToNum(NewPixel.B, avg, UnselectGrayness)
                        ' For example, pure red (255,0,0) dims to (204,0,0), avg is 68, and the
                        ' final pixel is (177,14,14).
                        NewPixel = Color.FromArgb(NewR, _
                                 NewG, _
                                 NewB)
                        m_imgUnselect.SetPixel(i, j, NewPixel)
                    Next j
                Next i
            End If

            PictureBox1.Image = m_imgUnselect
        End Set
    End Property

    Public Property IsCorrect() As Boolean
        Get
            Return (m_IsCorrect)
        End Get

        Set(ByVal value As Boolean)
            m_IsCorrect = value
        End Set
    End Property

    Private Sub ctlButton_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.BorderColor = Color.Blue

    End Sub

    ''' <summary>
    ''' The green or red border stays until the next non-null Image sets it back to blue.
    ''' </summary>
    Private Sub ctlButton_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        If m_IsCorrect Then
            Me.BorderColor = Color.Green
            RaiseEvent ClickedCorrect()
        Else
            Me.BorderColor = Color.Red
            RaiseEvent ClickedWrong()
        End If
    End Sub

    Private Sub ctlButton_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseEnter
        PictureBox1.Image = m_ImgHighlight
    End Sub

    Private Sub ctlButton_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseLeave
        PictureBox1.Image = m_imgUnselect
    End Sub

    Private Sub SizePictureBox()
        'first size Picturebox
        PictureBox1.Left = 1
        PictureBox1.Top = 1
        PictureBox1.Width = Me.Width - 2
        PictureBox1.Height = Me.Height - 2

    End Sub

    Private Sub ctlButton_Resize(sender As Object, e As System.EventArgs) Handles MyBase.Resize
        SizePictureBox()
    End Sub

    '******************************************************************
    'FromNumToNum returns the proper output based on percentage between two numbers
    '******************************************************************
    Private Function FromNumToNum(ByRef FromNum As Integer, ByRef ToNum As Integer, ByRef Perc As Double) As Integer
        'if perc is 0 the From number is displayed....if 1 Tonumber...if .75 first + remainder of second 25% of differnec 
        'get % of distance then saturate the color
        FromNumToNum = (ToNum - FromNum) * Perc + FromNum
    End Function

End Class
