Partial Class Form1

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Initialise As System.Windows.Forms.Button
    Friend WithEvents GetBoard1 As System.Windows.Forms.Button
    Friend WithEvents Board1Type As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents SetM1SpeedMax As System.Windows.Forms.Button
    Friend WithEvents Board1Inputs As System.Windows.Forms.TextBox
    Friend WithEvents SetM1Speed80 As System.Windows.Forms.Button
    Friend WithEvents SetM1SpeedZero As System.Windows.Forms.Button
    Friend WithEvents SetM1DirectionFwd As System.Windows.Forms.Button
    Friend WithEvents SetM1DirectionRev As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Me.Initialise = New System.Windows.Forms.Button
        Me.GetBoard1 = New System.Windows.Forms.Button
        Me.Board1Type = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.SetM1SpeedMax = New System.Windows.Forms.Button
        Me.Board1Inputs = New System.Windows.Forms.TextBox
        Me.SetM1Speed80 = New System.Windows.Forms.Button
        Me.SetM1SpeedZero = New System.Windows.Forms.Button
        Me.SetM1DirectionFwd = New System.Windows.Forms.Button
        Me.SetM1DirectionRev = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Initialise
        '
        Me.Initialise.Location = New System.Drawing.Point(96, 32)
        Me.Initialise.Name = "Initialise"
        Me.Initialise.TabIndex = 0
        Me.Initialise.Text = "Initialise"
        '
        'GetBoard1
        '
        Me.GetBoard1.Location = New System.Drawing.Point(96, 80)
        Me.GetBoard1.Name = "GetBoard1"
        Me.GetBoard1.Size = New System.Drawing.Size(120, 23)
        Me.GetBoard1.TabIndex = 1
        Me.GetBoard1.Text = "Get Board1 Type"
        '
        'Board1Type
        '
        Me.Board1Type.Location = New System.Drawing.Point(248, 80)
        Me.Board1Type.Name = "Board1Type"
        Me.Board1Type.Size = New System.Drawing.Size(200, 20)
        Me.Board1Type.TabIndex = 2
        Me.Board1Type.Text = "Board1 Type"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(184, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(296, 16)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Initialise must be done BEFORE any other button press"
        '
        'SetM1SpeedMax
        '
        Me.SetM1SpeedMax.Location = New System.Drawing.Point(96, 128)
        Me.SetM1SpeedMax.Name = "SetM1SpeedMax"
        Me.SetM1SpeedMax.Size = New System.Drawing.Size(152, 23)
        Me.SetM1SpeedMax.TabIndex = 4
        Me.SetM1SpeedMax.Text = "Set Motor 1 Speed to Max"
        '
        'Board1Inputs
        '
        Me.Board1Inputs.Location = New System.Drawing.Point(272, 128)
        Me.Board1Inputs.Name = "Board1Inputs"
        Me.Board1Inputs.TabIndex = 5
        Me.Board1Inputs.Text = "Board1 Inputs"
        '
        'SetM1Speed80
        '
        Me.SetM1Speed80.Location = New System.Drawing.Point(96, 168)
        Me.SetM1Speed80.Name = "SetM1Speed80"
        Me.SetM1Speed80.Size = New System.Drawing.Size(152, 23)
        Me.SetM1Speed80.TabIndex = 6
        Me.SetM1Speed80.Text = "Set Motor 1 Speed to 80%"
        '
        'SetM1SpeedZero
        '
        Me.SetM1SpeedZero.Location = New System.Drawing.Point(96, 208)
        Me.SetM1SpeedZero.Name = "SetM1SpeedZero"
        Me.SetM1SpeedZero.Size = New System.Drawing.Size(152, 23)
        Me.SetM1SpeedZero.TabIndex = 7
        Me.SetM1SpeedZero.Text = "Stop Motor 1"
        '
        'SetM1DirectionFwd
        '
        Me.SetM1DirectionFwd.Location = New System.Drawing.Point(376, 168)
        Me.SetM1DirectionFwd.Name = "SetM1DirectionFwd"
        Me.SetM1DirectionFwd.Size = New System.Drawing.Size(152, 23)
        Me.SetM1DirectionFwd.TabIndex = 8
        Me.SetM1DirectionFwd.Text = "Set Motor 1 Forward"
        '
        'SetM1DirectionRev
        '
        Me.SetM1DirectionRev.Location = New System.Drawing.Point(376, 208)
        Me.SetM1DirectionRev.Name = "SetM1DirectionRev"
        Me.SetM1DirectionRev.Size = New System.Drawing.Size(152, 23)
        Me.SetM1DirectionRev.TabIndex = 9
        Me.SetM1DirectionRev.Text = "Set Motor 1 Reverse"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(360, 240)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(200, 32)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "!!! Take care when suddenly changing motor direction at high speeds"
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(592, 294)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.SetM1DirectionRev)
        Me.Controls.Add(Me.SetM1DirectionFwd)
        Me.Controls.Add(Me.SetM1SpeedZero)
        Me.Controls.Add(Me.SetM1Speed80)
        Me.Controls.Add(Me.Board1Inputs)
        Me.Controls.Add(Me.SetM1SpeedMax)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Board1Type)
        Me.Controls.Add(Me.GetBoard1)
        Me.Controls.Add(Me.Initialise)
        Me.Name = "Form1"
        Me.Text = "Form1"
        Me.ResumeLayout(False)

    End Sub

End Class
