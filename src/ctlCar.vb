''' <summary>
''' The car that counts right answers along the bottom of the game. MoveForward and MoveBackwards
''' change the score; a Timer then drives the car to score x (width - car width) / RequiredScore,
''' and on arrival the control raises CarStopped, or, once the score has reached RequiredScore,
''' CarFinished and then ApplauseFinished.
''' </summary>
Public Class ctlCar

    Private m_Score As Integer
    Private m_RequiredScore As Integer = 10

    'pixels the car moves on each tick of TimerMove
    Const StepSize As Integer = 10

    'Raise events that are caught by the form
    Public Event CarStopped()
    Public Event CarFinished()
    Public Event ApplauseFinished()

    Public Property RequiredScore() As Integer
        Get
            Return (m_RequiredScore)
        End Get
        Set(ByVal value As Integer)
            m_RequiredScore = value
        End Set
    End Property

    Public Sub MoveForward()
        m_Score += 1
        TimerMove.Start()
    End Sub

    ''' <summary>
    ''' Never goes back past the start, but still moves (to where it is) and raises CarStopped, so
    ''' the form enables its buttons again.
    ''' </summary>
    Public Sub MoveBackwards()
        If m_Score > 0 Then m_Score -= 1
        TimerMove.Start()
    End Sub

    Private Sub TimerMove_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerMove.Tick
        Dim Target As Integer = m_Score * (Me.Width - PictureBoxCar.Width) / m_RequiredScore

        If Math.Abs(Target - PictureBoxCar.Left) > StepSize Then
            PictureBoxCar.Left += StepSize * Math.Sign(Target - PictureBoxCar.Left)
            Exit Sub
        End If
        PictureBoxCar.Left = Target
        TimerMove.Stop()
        If m_Score >= m_RequiredScore Then
            RaiseEvent CarFinished()
            'No applause recording ships, so the applause is over at once
            RaiseEvent ApplauseFinished()
        Else
            RaiseEvent CarStopped()
        End If
    End Sub

End Class
