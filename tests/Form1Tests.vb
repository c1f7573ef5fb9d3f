Imports System.IO
Imports Xunit

' Drives Form1 through its buttons against the driver stand-in, reading the text boxes and the
' lines the stand-in prints. The stand-in's state is shared, so these run in one class, in turn.
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' Each test gets a new instance, so the constructor runs first: it resets the HCI module,
    ''' sends standard output to Printed and shows a new Form1. Dispose then restores the console
    ''' and closes the form. The assertions compare the form's text boxes, and the exact motor lines
    ''' HCI prints, in order.
    ''' </summary>
    Private ReadOnly Form As New Form1
    Private ReadOnly Printed As New StringWriter
    ''' <summary>
    ''' This is read when the field is set, before the constructor's SetOut, so it still holds the
    ''' real console.
    ''' </summary>
    Private ReadOnly ConsoleOut As TextWriter = Console.Out

    Public Sub New()
        ' HCI keeps its initialised flag, speed and direction between tests, so each test starts
        ' from power-on.
        HCI.PowerOn()
        Console.SetOut(Printed)
        Form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Console.SetOut(ConsoleOut)
        Form.Close()
    End Sub

    Private Function Lines() As String()
        ' RemoveEmptyEntries drops the empty piece after the last WriteLine, so no output gives an
        ' empty array.
        Return Printed.ToString().Split(New String() {Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    <Fact>
    Public Sub GetBoard1TypeAfterInitialiseFindsTheMotorSlave()
        Form.Initialise.PerformClick()
        Form.GetBoard1.PerformClick()
        Assert.Equal("Motor Slave Found", Form.Board1Type.Text)
    End Sub

    <Fact>
    Public Sub MaxShowsTheActualSpeed()
        Form.Initialise.PerformClick()
        Form.SetM1SpeedMax.PerformClick()
        Assert.Equal("255", Form.Board1Inputs.Text)
        Assert.Equal({"Board 1 motor 1: speed 255, forward"}, Lines())
    End Sub

    <Fact>
    Public Sub EightyPercentAndStopSetTheSpeedWithoutShowingIt()
        Form.Initialise.PerformClick()
        Form.SetM1Speed80.PerformClick()
        Form.SetM1SpeedZero.PerformClick()
        Assert.Equal("Board1 Inputs", Form.Board1Inputs.Text)
        Assert.Equal({"Board 1 motor 1: speed 200, forward", "Board 1 motor 1: speed 0, forward"}, Lines())
    End Sub

    <Fact>
    Public Sub DirectionChangesAtTheCurrentSpeed()
        Form.Initialise.PerformClick()
        Form.SetM1Speed80.PerformClick()
        Form.SetM1DirectionRev.PerformClick()
        Form.SetM1DirectionFwd.PerformClick()
        ' HCI keeps its speed across direction changes, so all three lines show 200.
        Assert.Equal({"Board 1 motor 1: speed 200, forward", "Board 1 motor 1: speed 200, reverse",
                      "Board 1 motor 1: speed 200, forward"}, Lines())
    End Sub

    <Fact>
    Public Sub BeforeInitialiseTheBoardIsNotFoundAndMaxShowsNothing()
        Form.GetBoard1.PerformClick()
        Form.SetM1SpeedMax.PerformClick()
        ' Before Initialise, HCI reports its not-initialised status for board 1, so nothing is
        ' printed.
        Assert.Equal("Unexpected Board Type Found", Form.Board1Type.Text)
        Assert.Equal("Board1 Inputs", Form.Board1Inputs.Text)
        Assert.Empty(Lines())
    End Sub

End Class
