Imports System.Reflection

''' <summary>
''' Drives a real Form1 as the running program does: the form is shown (so Form1_Load runs), its
''' timer ticks and its controls' events are raised through their protected On* methods, so the
''' form's own Handles clauses receive them. Private state is read and set by reflection.
''' </summary>
Friend Module Game
    Private Const Members As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic

    ''' <summary>A shown Form1, with the working directory at the folder that holds images/.</summary>
    Friend Function NewGame() As ShooterVB004.Form1
        Dim dir As String = IO.Path.GetDirectoryName(GetType(Game).Assembly.Location)
        While Not IO.Directory.Exists(IO.Path.Combine(dir, "images"))
            dir = IO.Path.GetDirectoryName(dir)
        End While
        Environment.CurrentDirectory = dir
        Dim f As New ShooterVB004.Form1()
        f.Show()
        Return f
    End Function

    ''' <summary>A shown game run on to tick 292 of stage 1, where the ship is free to move.</summary>
    Friend Function InStage() As ShooterVB004.Form1
        Dim f = NewGame()
        TickTo(f, 292)
        Return f
    End Function

    Friend Function GetValue(ByVal target As Object, ByVal name As String) As Object
        Dim field As FieldInfo = target.GetType().GetField(name, Members)
        If field IsNot Nothing Then Return field.GetValue(target)
        Return target.GetType().GetProperty(name, Members).GetValue(target, Nothing)
    End Function

    Friend Sub SetValue(ByVal target As Object, ByVal name As String, ByVal value As Object)
        target.GetType().GetField(name, Members).SetValue(target, value)
    End Sub

    ''' <summary>Raises an event the way the control itself does, through its On* method.</summary>
    Friend Sub Raise(ByVal target As Object, ByVal onMethod As String, ByVal e As EventArgs)
        target.GetType().GetMethod(onMethod, Members).Invoke(target, New Object() {e})
    End Sub

    Friend Sub Tick(ByVal f As ShooterVB004.Form1, Optional ByVal count As Integer = 1)
        For k As Integer = 1 To count
            Raise(GetValue(f, "Timer1"), "OnTick", EventArgs.Empty)
        Next
    End Sub

    ''' <summary>Ticks until m_GameTime reaches the given value.</summary>
    Friend Sub TickTo(ByVal f As ShooterVB004.Form1, ByVal gameTime As Integer)
        While CInt(GetValue(f, "m_GameTime")) < gameTime
            Tick(f)
        End While
    End Sub

    Friend Sub Press(ByVal f As ShooterVB004.Form1, ByVal key As Keys)
        Raise(f, "OnKeyDown", New KeyEventArgs(key))
    End Sub

    Friend Sub Release(ByVal f As ShooterVB004.Form1, ByVal key As Keys)
        Raise(f, "OnKeyUp", New KeyEventArgs(key))
    End Sub

    Friend Function Screen(ByVal f As ShooterVB004.Form1) As PictureBox
        Return CType(GetValue(f, "PicOnScreen1"), PictureBox)
    End Function

    ''' <summary>The colour of the frame now shown, at a point of the unrotated frame.</summary>
    Friend Function FramePixel(ByVal f As ShooterVB004.Form1, ByVal x As Integer, ByVal y As Integer) As Color
        Return CType(Screen(f).Image, Bitmap).GetPixel(x, y)
    End Function

    ''' <summary>The placeholder colour of the sprite held by the named picture box.</summary>
    Friend Function SpriteColour(ByVal f As ShooterVB004.Form1, ByVal box As String) As Color
        Return CType(CType(GetValue(f, box), PictureBox).Image, Bitmap).GetPixel(0, 0)
    End Function
End Module
