' Does the script hook's part: loads the script and hands it each key named on standard input.
Module Program
    Sub Main()
        Dim script As New SampleProject()
        Dim line As String = Console.ReadLine()
        Do While line IsNot Nothing
            script.PressKey(CType([Enum].Parse(GetType(Keys), line), Keys))
            line = Console.ReadLine()
        Loop
    End Sub
End Module
