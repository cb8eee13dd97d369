Imports System.Threading.Tasks
Imports Xunit

''' <summary>The rules genTest deals problems by, for each bits value 0 to 3.</summary>
Public Class GenTestTests
    Inherits Quiz

    ''' <summary>Deals a few problems with one operation; fails rather than hangs if genTest does not return.</summary>
    Private Sub Deal(ByVal method As Integer, ByVal check As Action(Of Integer, Integer, Integer))
        ' Open() with no profile lines deletes config.ini, so the form starts from its defaults;
        ' then optionMethod is narrowed to the single operation code under test.
        Dim f = Open()
        f.optionMethod = {method}
        ' Each bits value 0 to 3 is dealt 20 times, 80 problems in all, and check gets the bits
        ' with both operands read back from the boxes through CInt.
        Dim dealing = Task.Run(
            Sub()
                For bits As Integer = 0 To 3
                    f.bits = bits
                    For i As Integer = 1 To 20
                        f.genTest()
                        check(bits, CInt(f.TextBoxNumber1.Text), CInt(f.TextBoxNumber2.Text))
                    Next
                Next
            End Sub)
        ' Wait gives False once 10000 ms pass without the task ending, which fails the test with
        ' this message.
        Assert.True(dealing.Wait(10000), "genTest did not return")
    End Sub

    <Fact>
    Public Sub DivisionIsExactWithinTheDigits()
        Deal(3, Sub(bits, a, b)
                    Assert.NotEqual(0, b)
                    Assert.Equal(0, a Mod b)
                    ' The dividend may have at most bits + 1 digits, e.g. bits 1 allows 0 to 99.
                    Assert.InRange(a, 0, 10 ^ (bits + 1) - 1)
                    ' Code 3 is the ÷ box in SettingForm's order, so the label must show ÷.
                    Assert.Equal("÷", Form.LabelMethod.Text)
                End Sub)
    End Sub

    <Fact>
    Public Sub SubtractionIsNeverNegative()
        ' Code 1 is subtraction; on failure the message shows the pair as a－b.
        Deal(1, Sub(bits, a, b) Assert.True(a >= b, a & "－" & b))
    End Sub

    <Fact>
    Public Sub OperandsLieInTheRangeOfTheBits()
        ' Allowed ranges by bits index: bits 1 requires 10 to 99, and bits 3 is checked against 0
        ' to 998 rather than a digit count.
        Dim low = {1, 10, 100, 0}
        Dim high = {9, 99, 999, 998}
        Deal(0, Sub(bits, a, b)
                    Assert.InRange(a, low(bits), high(bits))
                    Assert.InRange(b, low(bits), high(bits))
                End Sub)
    End Sub
End Class
