Imports System.Reflection

''' <summary>
''' Drives one Form1 the way the program joins it: made by its constructor, Load raised with the
''' shipped assets in the working directory, keys through the form's KeyDown/KeyUp, frames through
''' Timer1's Tick and clicks through picOnScreen1's Click. Private members are read by reflection.
''' </summary>
Public Class Game
    Implements IDisposable

    Public ReadOnly Form As YokoShooterVB002.Form1
    Private Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic

    Public Sub New()
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        Form = New YokoShooterVB002.Form1()
        Raise(Form, "OnLoad", EventArgs.Empty)
    End Sub

    Private Shared Sub Raise(ByVal target As Object, ByVal name As String, ByVal e As EventArgs)
        target.GetType().GetMethod(name, Flags, Nothing, {e.GetType()}, Nothing).Invoke(target, {e})
    End Sub

    ''' <summary>A field, or a WithEvents control (compiled as a property).</summary>
    Public Function F(ByVal name As String) As Object
        Dim fi As FieldInfo = GetType(YokoShooterVB002.Form1).GetField(name, Flags Or BindingFlags.IgnoreCase)
        If fi Is Nothing Then Return GetType(YokoShooterVB002.Form1).GetProperty(name, Flags).GetValue(Form)
        Return fi.GetValue(Form)
    End Function

    Public Sub SetF(ByVal name As String, ByVal value As Object)
        GetType(YokoShooterVB002.Form1).GetField(name, Flags Or BindingFlags.IgnoreCase).SetValue(Form, value)
    End Sub

    Public Function Pic(ByVal name As String) As PictureBox
        Return CType(F(name), PictureBox)
    End Function

    Public Sub Tick(Optional ByVal n As Integer = 1)
        Dim timer As Object = F("Timer1")
        For i As Integer = 1 To n
            Raise(timer, "OnTick", EventArgs.Empty)
        Next
    End Sub

    ''' <summary>Ticks until the clock reads t (stage 1 places the ship at 200).</summary>
    Public Sub TickTo(ByVal t As Integer)
        While CInt(F("m_GameTime")) < t
            Tick()
        End While
    End Sub

    Public Sub Down(ByVal k As Keys)
        Raise(Form, "OnKeyDown", New KeyEventArgs(k))
    End Sub

    Public Sub Up(ByVal k As Keys)
        Raise(Form, "OnKeyUp", New KeyEventArgs(k))
    End Sub

    Public Sub Click()
        Raise(Pic("picOnScreen1"), "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>A copy of a table's values, or of a scalar field as a table of one.</summary>
    Public Function Values(ByVal name As String) As Integer()
        Dim v As Object = F(name)
        If TypeOf v Is Array Then Return CType(v, Array).Cast(Of Integer)().ToArray()
        Return {CInt(v)}
    End Function

    ''' <summary>Counts the entries of a table that are 1.</summary>
    Public Function Count(ByVal name As String) As Integer
        Return Values(name).Count(Function(v) v = 1)
    End Function

    Public Function Frame() As Bitmap
        Return CType(Pic("picOnScreen1").Image, Bitmap)
    End Function

    Public Function Colour(ByVal box As String) As Color
        Dim img As Bitmap = CType(Pic(box).Image, Bitmap)
        Return img.GetPixel(img.Width \ 2, img.Height \ 2)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        CType(F("Timer1"), Timer).Enabled = False
        Form.Dispose()
    End Sub
End Class
