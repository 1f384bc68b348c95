''' <summary>Shows a real Form1 and works it as a user would: text, ticks, clicks, its own timer.</summary>
Public NotInheritable Class Window
    Implements IDisposable

    ''' <summary>
    ''' Includes non-public members, so the designer's private fields can be reached.
    ''' </summary>
    Private Const Any As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
    Private ReadOnly Target As Form

    Public Sub New(form As Form)
        Target = form
        ' DoEvents lets the form finish showing before the first click.
        form.Show()
        Application.DoEvents()
    End Sub

    ''' <summary>A designer control; WithEvents controls are properties over a hidden field.</summary>
    Public Function [Get](Of T As Control)(name As String) As T
        ' The field is tried first. For a WithEvents control, the property is used instead. If
        ' neither exists, GetProperty yields Nothing and the call throws. A wrong T throws from
        ' DirectCast.
        Dim field = Target.GetType().GetField(name, Any)
        If field IsNot Nothing Then Return DirectCast(field.GetValue(Target), T)
        Return DirectCast(Target.GetType().GetProperty(name, Any).GetValue(Target), T)
    End Function

    Default Public Property Item(name As String) As String
        Get
            Return [Get](Of Control)(name).Text
        End Get
        Set(value As String)
            [Get](Of Control)(name).Text = value
        End Set
    End Property

    Public Sub Click(button As String)
        [Get](Of Button)(button).PerformClick()
    End Sub

    ''' <summary>
    ''' The condition is checked before any wait, so an already true condition returns at once.
    ''' Otherwise the loop pumps messages every 10 ms so the form's timers and handlers run, and it
    ''' gives up once ms has passed.
    ''' </summary>
    Public Function Until(done As Func(Of Boolean), Optional ms As Integer = 3000) As Boolean
        Dim sw = Stopwatch.StartNew()
        While Not done()
            If sw.ElapsedMilliseconds > ms Then Return False
            Application.DoEvents()
            System.Threading.Thread.Sleep(10)
        End While
        Return True
    End Function

    ''' <summary>Runs the action and closes the message box it shows; returns the box's text.</summary>
    Public Function Dialog(action As Action) As String
        Dim text As String = Nothing
        ' The timer ticks on the UI thread, so it still fires while the message box runs its modal
        ' loop inside action.
        Using closer As New Timer With {.Interval = 100}
            AddHandler closer.Tick,
                Sub(s, e)
                    ' Every form other than Target is closed. If several are open, the text of the
                    ' last one closed is kept.
                    For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x IsNot Target).ToList()
                        Dim msg = f.GetType().GetField("msgbox_text", Any)
                        ' The msgbox_text field is preferred when the form has one. Otherwise the
                        ' form's caption is used.
                        text = If(msg IsNot Nothing, CStr(msg.GetValue(f)), f.Text)
                        f.Close()
                    Next
                End Sub
            closer.Start()
            action()
        End Using
        ' Returns Nothing if no other form was open before the action returned.
        Return text
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Target.Close()
        Target.Dispose()
        Application.DoEvents()
    End Sub
End Class
