' A plain stand-in for the game's script hook API (namespace GTA): the game can't run here, so
' what a script plays or calls in the game is written to standard output instead.
Namespace GTA

    Public Class Script
        Public Property Interval As Integer
        Public ReadOnly Property Player As New Player()
        Public Event KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
        Public Event Tick(ByVal sender As Object, ByVal e As EventArgs)
        Public Event ConsoleCommand(ByVal sender As Object, ByVal e As ConsoleEventArgs)
        Public Event PerFrameDrawing(ByVal sender As Object, ByVal e As GraphicsEventArgs)

        Public Sub Wait(ByVal ms As Integer)
            Threading.Thread.Sleep(ms)
        End Sub

        ' The hook's part: hands one key press to the script.
        Public Sub PressKey(ByVal key As Keys)
            RaiseEvent KeyDown(Me, New KeyEventArgs(key))
        End Sub
    End Class

    Public Class KeyEventArgs
        Inherits EventArgs
        Public ReadOnly Property Key As Keys
        Sub New(ByVal key As Keys)
            Me.Key = key
        End Sub
    End Class

    Public Class ConsoleEventArgs
        Inherits EventArgs
    End Class

    Public Class GraphicsEventArgs
        Inherits EventArgs
    End Class

    Public Class [Object]
    End Class

    Public Class AnimationSet
        Public ReadOnly Property Name As String
        Sub New(ByVal name As String)
            Me.Name = name
        End Sub
    End Class

    Public Enum AnimationFlags
        None
        UpperBodyOnly
    End Enum

    Public Class Player
        ' The player's ped.
        Public ReadOnly Property Character As New Ped()
    End Class

    Public Class Ped
        Public ReadOnly Property Animation As New PedAnimation()
    End Class

    Public Class PedAnimation
        Public Sub Play(ByVal animSet As AnimationSet, ByVal animName As String, ByVal speed As Single, Optional ByVal flags As AnimationFlags = AnimationFlags.None)
            Console.WriteLine("Play {0} {1} speed {2} flags {3}", animSet.Name, animName, speed, flags)
        End Sub
    End Class

    Namespace Native
        Public Class [Function]
            Public Shared Sub [Call](ByVal name As String, ByVal ParamArray args As Object())
                Console.WriteLine("Call {0} {1}", name, String.Join(" ", args))
            End Sub
        End Class
    End Namespace

End Namespace
