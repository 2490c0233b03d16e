<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlCar
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.PictureBoxCar = New System.Windows.Forms.PictureBox()
        Me.TimerMove = New System.Windows.Forms.Timer(Me.components)
        CType(Me.PictureBoxCar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBoxCar (the car's picture is missing art: a flat-colour placeholder)
        '
        Me.PictureBoxCar.BackColor = System.Drawing.Color.Red
        Me.PictureBoxCar.Enabled = False
        Me.PictureBoxCar.Location = New System.Drawing.Point(0, 5)
        Me.PictureBoxCar.Name = "PictureBoxCar"
        Me.PictureBoxCar.Size = New System.Drawing.Size(60, 30)
        Me.PictureBoxCar.TabIndex = 0
        Me.PictureBoxCar.TabStop = False
        '
        'TimerMove
        '
        Me.TimerMove.Interval = 20
        '
        'ctlCar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PictureBoxCar)
        Me.Name = "ctlCar"
        Me.Size = New System.Drawing.Size(600, 40)
        CType(Me.PictureBoxCar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBoxCar As System.Windows.Forms.PictureBox
    Friend WithEvents TimerMove As System.Windows.Forms.Timer

End Class
