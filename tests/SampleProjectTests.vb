''' <summary>
''' Checks that each number pad key makes the script write its expected Play line, by capturing
''' standard output around a single key press. The NumPad9 case expects no output at all.
''' </summary>
Public Class SampleProjectTests
    ''' <summary>
    ''' Shared, so every case presses keys on the same script instance.
    ''' </summary>
    Private Shared ReadOnly Script As New SampleProject()

    <Theory>
    <InlineData(Keys.NumPad0, "Play veh@bike_spt steer_fwd speed 1 flags None")>
    <InlineData(Keys.NumPad1, "Play Stunt_Project_Alpha spreader speed 8 flags UpperBodyOnly")>
    <InlineData(Keys.NumPad2, "Play Stunt_Project_Alpha specialk speed 8 flags UpperBodyOnly")>
    <InlineData(Keys.NumPad3, "Play Stunt_Project_Alpha no_hand speed 8 flags UpperBodyOnly")>
    <InlineData(Keys.NumPad4, "Play Stunt_Project_Alpha fen speed 8 flags UpperBodyOnly")>
    <InlineData(Keys.NumPad5, "Play Stunt_Project_Alpha drifts speed 8 flags None")>
    <InlineData(Keys.NumPad6, "Play Stunt_Project_Alpha dsls speed 8 flags UpperBodyOnly")>
    <InlineData(Keys.NumPad7, "Play Stunt_Project_Alpha high speed 8 flags UpperBodyOnly")>
    <InlineData(Keys.NumPad8, "Play Stunt_Project_Alpha jojo speed 8 flags UpperBodyOnly")>
    <InlineData(Keys.NumPad9, "")>
    Public Sub NumberPadKeyPlaysItsStunt(ByVal key As Keys, ByVal expected As String)
        Dim output As New StringWriter()
        Dim standard As TextWriter = Console.Out
        Console.SetOut(output)
        Try
            Script.PressKey(key)
        Finally
            ' Restoring in Finally keeps later output on the real console even when PressKey
            ' throws.
            Console.SetOut(standard)
        End Try
        ' Trim drops the line break that WriteLine appends.
        Assert.Equal(expected, output.ToString().Trim())
    End Sub
End Class
