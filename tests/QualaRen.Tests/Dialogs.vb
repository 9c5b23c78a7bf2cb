''' <summary>
''' Answers the message boxes that the code under test opens, so that none stays open, and runs a
''' step on a form once it is shown, from inside that form's modal loop.
''' </summary>
Friend Module Dialogs
    Private WithEvents _boxes As New Timer With {.Interval = 100}
    Private WithEvents _steps As New Timer With {.Interval = 100}
    Private _pending As Action(Of Form)
    Private _pendingType As Type

    ''' <summary>The answer given to every message box; OK-only boxes close with it too.</summary>
    Public Answer As DialogResult = DialogResult.OK
    ''' <summary>The captions of the message boxes answered since Watch.</summary>
    Public ReadOnly Captions As New List(Of String)

    Public Sub Watch(Optional reply As DialogResult = DialogResult.OK)
        Answer = reply
        Captions.Clear()
        _pending = Nothing
        _boxes.Start()
        _steps.Start()
    End Sub

    ''' <summary>Runs step once on the newest visible form of type T.</summary>
    Public Sub WhenShown(Of T As Form)(stepOnForm As Action(Of T))
        _pendingType = GetType(T)
        _pending = Sub(f) stepOnForm(DirectCast(f, T))
    End Sub

    ''' <summary>Lets queued events run until done returns True or the seconds run out.</summary>
    Public Function PumpUntil(done As Func(Of Boolean), Optional seconds As Integer = 15) As Boolean
        Dim limit As Date = Date.Now.AddSeconds(seconds)
        Do Until done()
            If Date.Now > limit Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        Loop
        Return True
    End Function

    Private Function OpenForms() As Form()
        Return Application.OpenForms.Cast(Of Form)().ToArray()
    End Function

    Private Sub Boxes_Tick(sender As Object, e As EventArgs) Handles _boxes.Tick
        For Each f As Form In OpenForms()
            If f.GetType().Name = "MessageBoxForm" Then
                Captions.Add(f.Text)
                f.DialogResult = Answer
            End If
        Next
    End Sub

    Private Sub Steps_Tick(sender As Object, e As EventArgs) Handles _steps.Tick
        If _pending Is Nothing Then Return
        For Each f As Form In OpenForms().Reverse()
            If _pendingType.IsInstanceOfType(f) AndAlso f.Visible Then
                Dim stepOnForm As Action(Of Form) = _pending
                _pending = Nothing
                stepOnForm(f)
                Return
            End If
        Next
    End Sub
End Module
