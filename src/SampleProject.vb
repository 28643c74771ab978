' Attaches a script to the game runtime that plays stunt animations on the player's character when
' number-pad keys are pressed. The runtime raises this class's KeyDown, Tick, ConsoleCommand and
' PerFrameDrawing events through the Handles clauses, so no explicit handler registration is
' needed. Each key press builds an animation set from a dictionary name and passes it, with a clip
' name, to the character's animation player. A helper also wraps a native text-printing call by
' its name.
Imports GTA
Imports GTA.Native
Imports GTA.Math
Imports System
Imports System.Windows.Forms
Imports System.Xml.Serialization
Imports SHDN = GTA.Native.Function



Public Class SampleProject
    Inherits Script

    ' General variables
    Dim myObject As GTA.Object
    ''' <summary>
    ''' Sets a 10 ms tick interval, then pauses the script for 500 ms before construction finishes.
    ''' </summary>
    Sub New()
        Me.Interval = 10
        Me.Wait(500)


    End Sub
    ' Import PRINT_STRING_WITH_LITERAL_STRING_NOW function
    Private Sub msgEx(ByVal smsg As String, ByVal time As Integer)
        ' The native is looked up by its name string, with "STRING" as the text key and smsg as
        ' the literal text, shown for the given time.
        SHDN.Call("PRINT_STRING_WITH_LITERAL_STRING_NOW", "STRING", smsg, time, 1)
    End Sub
    
    ' Example of using key events
    Private Sub keyDownHandler(ByVal sender As Object, ByVal e As GTA.KeyEventArgs) Handles MyBase.KeyDown
        ' Each key is tested in its own If block rather than an ElseIf chain, but one KeyDown
        ' carries one key, so at most one animation starts per press. NumPad0 is the only key that
        ' uses the bike dictionary, and it passes 1 as the third argument where every other key
        ' passes 8.
        If e.Key = Keys.NumPad0 Then
            Dim animation As String = "steer_fwd"
            Dim dict As String = "veh@bike_spt"
            Dim anims As New AnimationSet(dict)
            Player.Character.Animation.Play(anims, animation, 1)
        End If
            
        If e.Key = Keys.NumPad1 Then
            Dim animation As String = "spreader"
            Dim dict As String = "Stunt_Project_Alpha"
            Dim anims As New AnimationSet(dict)
            ' UpperBodyOnly limits the clip to the character's upper body.
            Player.Character.Animation.Play(anims, animation, 8, GTA.AnimationFlags.UpperBodyOnly)
        End If
        
        If e.Key = Keys.NumPad2 Then
            Dim animation As String = "specialk"
            Dim dict As String = "Stunt_Project_Alpha"
            Dim anims As New AnimationSet(dict)
            Player.Character.Animation.Play(anims, animation, 8, GTA.AnimationFlags.UpperBodyOnly)
        End If

        If e.Key = Keys.NumPad3 Then
            Dim animation As String = "no_hand"
            Dim dict As String = "Stunt_Project_Alpha"
            Dim anims As New AnimationSet(dict)
            Player.Character.Animation.Play(anims, animation, 8, GTA.AnimationFlags.UpperBodyOnly)
        End If


        If e.Key = Keys.NumPad4 Then
            Dim animation As String = "fen"
            Dim dict As String = "Stunt_Project_Alpha"
            Dim anims As New AnimationSet(dict)
            Player.Character.Animation.Play(anims, animation, 8, GTA.AnimationFlags.UpperBodyOnly)
        End If

        If e.Key = Keys.NumPad5 Then
            Dim animation As String = "drifts"
            Dim dict As String = "Stunt_Project_Alpha"
            Dim anims As New AnimationSet(dict)
            ' NumPad5 is the only Stunt_Project_Alpha clip played without UpperBodyOnly, so it
            ' drives the whole body.
            Player.Character.Animation.Play(anims, animation, 8)
        End If


        If e.Key = Keys.NumPad6 Then
            Dim animation As String = "dsls"
            Dim dict As String = "Stunt_Project_Alpha"
            Dim anims As New AnimationSet(dict)
            Player.Character.Animation.Play(anims, animation, 8, GTA.AnimationFlags.UpperBodyOnly)
        End If

        If e.Key = Keys.NumPad7 Then
            Dim animation As String = "high"
            Dim dict As String = "Stunt_Project_Alpha"
            Dim anims As New AnimationSet(dict)
            Player.Character.Animation.Play(anims, animation, 8, GTA.AnimationFlags.UpperBodyOnly)
        End If
        If e.Key = Keys.NumPad8 Then
            Dim animation As String = "jojo"
            Dim dict As String = "Stunt_Project_Alpha"
            Dim anims As New AnimationSet(dict)
            Player.Character.Animation.Play(anims, animation, 8, GTA.AnimationFlags.UpperBodyOnly)
        End If
    End Sub

    ''' <summary>
    ''' Runs once per Interval, which the constructor sets to 10 ms.
    ''' </summary>
    Private Sub general_tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Tick
       

    End Sub

    ' Add your own console commands here
    Private Sub console_CMD(ByVal sender As Object, ByVal e As GTA.ConsoleEventArgs) Handles MyBase.ConsoleCommand
        
    End Sub
    ' Allow drawing in the game here
    Private Sub GraphicsEventHandler(ByVal sender As Object, ByVal e As GTA.GraphicsEventArgs) Handles MyBase.PerFrameDrawing

    End Sub

End Class
