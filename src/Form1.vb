' A Windows Forms window whose button handlers call CM_ routines, always for board number 1. One
' button calls CM_Initialise, one checks the board type, and the rest pass fixed speeds or
' direction codes for motor 1. Only the board check and the 255-speed button show a result on the
' form.
Option Explicit On
Option Strict On
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    ''' <summary>
    ''' Runs the message loop on a new Form1 until that window closes.
    ''' </summary>
    Public Shared Sub Main()
        System.Windows.Forms.Application.Run(New Form1)
    End Sub

    Private Sub Initialise_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Initialise.Click
        Dim HCI_Status As Integer
        HCI_Status = CM_Initialise()
        If HCI_Status = 0 Then      'Success!

        End If

    End Sub

    Private Sub GetBoard1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GetBoard1.Click

        Dim BoardType As Integer
        Dim Board As Integer
        Board = 1
        ' Any type code other than 5 shows the unexpected-board text, so the label is set on every
        ' click.
        BoardType = CM_GetBoardType(Board)
        If BoardType = 5 Then        'Motor control slave board found
            Board1Type.Text = "Motor Slave Found"
        Else
            Board1Type.Text = "Unexpected Board Type Found"
        End If

    End Sub

    Private Sub SetM1SpeedMax_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetM1SpeedMax.Click
        Dim Board As Integer
        Dim SetMotorResult As Integer, ActualMotorSpeed As Integer
        Dim Motor1Speed As Integer
        Board = 1
        Motor1Speed = 255
        ' ActualMotorSpeed starts at 0 and is shown only when the call returns 0; on any other
        ' result, the Board1Inputs text stays as it was.
        SetMotorResult = CM_Motor_M1Speed(Board, Motor1Speed, ActualMotorSpeed)
        If SetMotorResult = 0 Then          'Success?
            Board1Inputs.Text = CStr(ActualMotorSpeed)
        End If

    End Sub

    Private Sub SetM1Speed80_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetM1Speed80.Click
        Dim Board As Integer
        Dim SetMotorResult As Integer, ActualMotorSpeed As Integer
        Dim Motor1Speed As Integer
        Board = 1
        ' This is the same call as the 255 button, with 200 in its place; the result and actual
        ' speed are not shown.
        Motor1Speed = 200
        SetMotorResult = CM_Motor_M1Speed(Board, Motor1Speed, ActualMotorSpeed)

    End Sub

    Private Sub SetM1SpeedZero_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetM1SpeedZero.Click
        Dim Board As Integer
        Dim SetMotorResult As Integer, ActualMotorSpeed As Integer
        Dim Motor1Speed As Integer
        Board = 1
        ' Speed 0 goes through the same call, and nothing is shown on the form.
        Motor1Speed = 0
        SetMotorResult = CM_Motor_M1Speed(Board, Motor1Speed, ActualMotorSpeed)

    End Sub

    Private Sub SetM1DirectionFwd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetM1DirectionFwd.Click
        Dim Board As Integer
        Dim BooleanResult As Integer
        Dim HCI_Status As Integer
        Dim Direction As Integer

        Board = 1
        ' Direction code 2 here, and 3 in the reverse handler, is the only difference between the
        ' two direction buttons.
        Direction = 2
        HCI_Status = CM_Motor_M1Direction(Board, Direction, BooleanResult)

    End Sub

    Private Sub SetM1DirectionRev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetM1DirectionRev.Click
        Dim Board As Integer
        Dim BooleanResult As Integer
        Dim HCI_Status As Integer
        Dim Direction As Integer

        Board = 1
        Direction = 3
        HCI_Status = CM_Motor_M1Direction(Board, Direction, BooleanResult)

    End Sub

End Class
