' Stand-in for the motor control board's driver library (a Windows DLL) and for the board itself,
' neither of which can be had here. It models one rack: board 1 is a motor control slave board, and
' each change to its motor 1 is printed to standard output. A real rig's driver takes its place.
Public Module HCI

    Private Const MotorSlaveBoard As Integer = 5
    Private Const NotInitialised As Integer = -1
    Private Const NoBoard As Integer = -2
    Private Const BadValue As Integer = -3

    Private Initialised As Boolean
    Private M1Speed As Integer
    Private M1Reverse As Boolean

    Public Function CM_Initialise() As Integer
        Initialised = True
        Return 0
    End Function

    Public Function CM_GetBoardType(ByVal Board As Integer) As Integer
        Dim Status As Integer = BoardStatus(Board)
        If Status <> 0 Then Return Status
        Return MotorSlaveBoard
    End Function

    Public Function CM_Motor_M1Speed(ByVal Board As Integer, ByVal Speed As Integer, ByRef ActualMotorSpeed As Integer) As Integer
        Dim Status As Integer = BoardStatus(Board)
        If Status <> 0 Then Return Status
        If Speed < 0 OrElse Speed > 255 Then Return BadValue
        M1Speed = Speed
        ActualMotorSpeed = M1Speed
        PrintMotor1()
        Return 0
    End Function

    Public Function CM_Motor_M1Direction(ByVal Board As Integer, ByVal Direction As Integer, ByRef BooleanResult As Integer) As Integer
        Dim Status As Integer = BoardStatus(Board)
        If Status <> 0 Then Return Status
        If Direction <> 2 AndAlso Direction <> 3 Then Return BadValue
        M1Reverse = (Direction = 3)
        BooleanResult = 1
        PrintMotor1()
        Return 0
    End Function

    ''' <summary>Puts the board back to its power-on state; for tests only.</summary>
    Friend Sub PowerOn()
        Initialised = False
        M1Speed = 0
        M1Reverse = False
    End Sub

    Private Function BoardStatus(ByVal Board As Integer) As Integer
        If Not Initialised Then Return NotInitialised
        If Board <> 1 Then Return NoBoard
        Return 0
    End Function

    Private Sub PrintMotor1()
        Console.WriteLine("Board 1 motor 1: speed " & M1Speed & ", " & If(M1Reverse, "reverse", "forward"))
    End Sub

End Module
