Imports System.Collections.Concurrent
Imports System.Threading

''' <summary>
''' Runs each test body on one thread, as the program runs on its own: the program's default form
''' instances (Form_base, Form_units ...) belong to the thread that first uses them. Modal boxes
''' that the body opens are answered by the steps queued with Answer.
''' </summary>
Public Module UI
    Private ReadOnly work As New BlockingCollection(Of Action)
    Private ReadOnly steps As New Queue(Of Func(Of Action))
    Private poster As Control
    Private ticker As Windows.Forms.Timer

    ''' <summary>The texts of the message boxes and dialogs answered, in order.</summary>
    Public ReadOnly Seen As New List(Of String)

    Sub New()
        Dim loopThread As New Thread(Sub()
                                         For Each job In work.GetConsumingEnumerable()
                                             job()
                                         Next
                                     End Sub)
        loopThread.SetApartmentState(ApartmentState.STA)
        loopThread.IsBackground = True
        loopThread.Start()
    End Sub

    Public Sub Run(ByVal body As Action)
        Dim failure As Exception = Nothing
        Dim finished As New ManualResetEventSlim
        work.Add(Sub()
                     Try
                         If ticker Is Nothing Then
                             poster = New Control
                             poster.CreateControl()
                             ticker = New Windows.Forms.Timer With {.Interval = 150}
                             AddHandler ticker.Tick, AddressOf TakeStep
                             ticker.Start()
                         End If
                         steps.Clear()
                         Seen.Clear()
                         body()
                     Catch ex As Exception
                         failure = ex
                     Finally
                         finished.Set()
                     End Try
                 End Sub)
        If Not finished.Wait(TimeSpan.FromSeconds(60)) Then Throw New TimeoutException("the test body did not end")
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>Queues a click on the button with this text in whichever box shows it next.</summary>
    Public Sub Answer(ParamArray buttonTexts As String())
        For Each buttonText In buttonTexts
            Dim wanted As String = buttonText
            steps.Enqueue(Function() ButtonClick(wanted))
        Next
    End Sub

    ''' <summary>Queues an action on the open form of this type once it shows (and is ready).</summary>
    Public Sub OnForm(Of T As Form)(ByVal act As Action(Of T), Optional ByVal ready As Func(Of T, Boolean) = Nothing)
        steps.Enqueue(Function()
                          Dim shown = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(x) x.Visible)
                          If shown Is Nothing OrElse (ready IsNot Nothing AndAlso Not ready(shown)) Then Return Nothing
                          Return Sub() act(shown)
                      End Function)
    End Sub

    ''' <summary>Pumps messages until the condition holds or the seconds run out.</summary>
    Public Function WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 20) As Boolean
        Dim limit As Date = Date.Now.AddSeconds(seconds)
        Do Until condition()
            If Date.Now > limit Then Return False
            Pump()
            Thread.Sleep(10)
        Loop
        Return True
    End Function

    ''' <summary>Handles the pending messages and then idles, as the program's message loop does.</summary>
    Public Sub Pump()
        Application.DoEvents()
        Application.RaiseIdle(EventArgs.Empty)
    End Sub

    ''' <summary>The control's client area as the screen shows it once pending messages are handled.</summary>
    Public Function OnScreen(ByVal target As Control) As Bitmap
        Pump()
        Dim area = Rectangle.Intersect(target.RectangleToScreen(target.ClientRectangle), Screen.PrimaryScreen.Bounds)
        Dim shot As New Bitmap(area.Width, area.Height)
        Using g = Graphics.FromImage(shot)
            g.CopyFromScreen(area.Location, Point.Empty, area.Size)
        End Using
        Return shot
    End Function

    ''' <summary>
    ''' Posts the next step's action once its form shows, so that it runs outside this tick: a
    ''' modal box it opens must not hold the timer.
    ''' </summary>
    Private Sub TakeStep(ByVal sender As Object, ByVal e As EventArgs)
        If steps.Count = 0 Then Return
        Dim act = steps.Peek()()
        If act Is Nothing Then Return
        steps.Dequeue()
        poster.BeginInvoke(act)
    End Sub

    Private Function ButtonClick(ByVal wanted As String) As Action
        For Each f As Form In Application.OpenForms.Cast(Of Form)().Reverse()
            If Not f.Visible Then Continue For
            Dim target As Button = Controls(f).OfType(Of Button)().FirstOrDefault(Function(b) b.Visible AndAlso b.Text.Replace("&", "") = wanted)
            If target IsNot Nothing Then
                ' Mono's message box draws its text itself and keeps it in a private field.
                Dim boxText = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)?.GetValue(f)
                Seen.Add(String.Join(" ", Controls(f).Where(Function(c) TypeOf c IsNot Button AndAlso c.Text <> "").Select(Function(c) c.Text)) & " " & f.Text & " " & boxText)
                Return AddressOf target.PerformClick
            End If
        Next
        Return Nothing
    End Function

    Private Iterator Function Controls(ByVal parent As Control) As IEnumerable(Of Control)
        For Each c As Control In parent.Controls
            Yield c
            For Each inner In Controls(c)
                Yield inner
            Next
        Next
    End Function
End Module
