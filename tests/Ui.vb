Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Threading

' The tests share one thread of forms, so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs every test's forms on one thread, since the program keeps its default form instances per
''' thread, and answers the message boxes and dialogs that would otherwise wait for a user.
''' </summary>
Public Module Ui
    Private ReadOnly work As New BlockingCollection(Of Action)
    Private worker As Thread

    ''' <summary>Texts of the message boxes shown, oldest first.</summary>
    Public ReadOnly Messages As New List(Of String)
    ''' <summary>Answers for the next message boxes (a DialogResult) and file dialogs (a path); OK when empty.</summary>
    Public ReadOnly Answers As New Queue(Of Object)
    ''' <summary>Called once for each of the program's own forms shown modally, to fill it in and close it.</summary>
    Public OnModal As Action(Of Form)

    ''' <summary>The program's default form instances, as its own code reaches them.</summary>
    Friend Function Shown(Of T As Form)() As T
        Dim project As Type = GetType(FrmOpen).Assembly.GetType("MelvoLor.My.MyProject")
        Dim forms As Object = project.GetProperty("Forms", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)
        Return CType(forms.GetType().GetProperty(GetType(T).Name).GetValue(forms), T)
    End Function

    Public Sub Run(action As Action)
        If worker Is Nothing Then
            worker = New Thread(AddressOf Pump) With {.IsBackground = True}
            worker.SetApartmentState(ApartmentState.STA)
            worker.Start()
        End If
        Dim failure As Exception = Nothing
        Dim done As New ManualResetEventSlim
        work.Add(Sub()
                     Try
                         Messages.Clear()
                         action()
                     Catch ex As Exception
                         failure = ex
                     End Try
                     done.Set()
                 End Sub)
        If Not done.Wait(TimeSpan.FromMinutes(2)) Then Throw New TimeoutException("The forms did not finish: " & String.Join(", ", Messages))
        OnModal = Nothing
        Answers.Clear()
        ' Each test starts from closed forms, as a new start of the program would.
        work.Add(Sub()
                     For Each form In Application.OpenForms.Cast(Of Form)().ToList()
                         form.Dispose()
                     Next
                 End Sub)
        If failure IsNot Nothing Then Throw New Exception(failure.ToString(), failure)
    End Sub

    Private Sub Pump()
        Dim seen As New HashSet(Of Form)
        Dim timer As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub() Answer(seen)
        timer.Start()
        Do
            Dim job As Action = Nothing
            If work.TryTake(job, 20) Then job() Else Application.DoEvents()
        Loop
    End Sub

    Private Sub Answer(seen As HashSet(Of Form))
        For Each form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not form.Visible OrElse Not form.Modal OrElse seen.Contains(form) Then Continue For
            Dim name As String = form.GetType().Name
            If name = "MessageBoxForm" Then
                seen.Add(form)
                Messages.Add(CStr(Field(form, "msgbox_text")))
                Dim answer As DialogResult = If(Answers.Count > 0 AndAlso TypeOf Answers.Peek() Is DialogResult, CType(Answers.Dequeue(), DialogResult), DialogResult.OK)
                form.BeginInvoke(Sub() form.DialogResult = answer)
            ElseIf form.GetType().Assembly Is GetType(FrmOpen).Assembly AndAlso OnModal IsNot Nothing Then
                seen.Add(form)
                ' Run outside the timer's tick, so message boxes that the form raises are answered too.
                Dim handler = OnModal
                form.BeginInvoke(Sub() handler(form))
            ElseIf form.GetType().FullName = "System.Windows.Forms.CommonDialog+DialogForm" Then
                seen.Add(form)
                Dim path As Object = If(Answers.Count > 0, Answers.Dequeue(), Nothing)
                If path Is Nothing Then
                    form.DialogResult = DialogResult.Cancel
                Else
                    FileDialogAnswer(form, CStr(path))
                End If
            End If
        Next
    End Sub

    Private Function Field(target As Object, name As String) As Object
        Dim t As Type = target.GetType()
        Do While t IsNot Nothing
            Dim f = t.GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.Public)
            If f IsNot Nothing Then Return f.GetValue(target)
            t = t.BaseType
        Loop
        Return Nothing
    End Function

    ''' <summary>Types the path into the dialog's file name box and presses Open or Save.</summary>
    Private Sub FileDialogAnswer(form As Form, path As String)
        Dim all = Descendants(form).ToList()
        all.OfType(Of ComboBox)().First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso Not c.Text.Contains("(*")).Text = path
        all.OfType(Of Button)().First(Function(b) b.Text = "Open" OrElse b.Text = "Save").PerformClick()
    End Sub

    Private Iterator Function Descendants(parent As Control) As IEnumerable(Of Control)
        For Each child As Control In parent.Controls
            Yield child
            For Each grandchild In Descendants(child)
                Yield grandchild
            Next
        Next
    End Function

    ''' <summary>A control of the form by its name, private ones too.</summary>
    Public Function Find(Of T As Control)(form As Form, name As String) As T
        Return CType(form.Controls.Find(name, True).First(), T)
    End Function

    ''' <summary>Clicks a control with the mouse, for handlers of MouseClick.</summary>
    Public Sub MouseClick(target As Control)
        GetType(Control).GetMethod("OnMouseClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0)})
    End Sub

    ''' <summary>Clicks a link label as the user does.</summary>
    Public Sub ClickLink(form As Form, name As String)
        Dim link = Find(Of LinkLabel)(form, name)
        GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(link, {New LinkLabelLinkClickedEventArgs(link.Links(0))})
    End Sub

    ''' <summary>Writes a file under the test folder and gives its full path.</summary>
    Public Function DataFile(name As String, ParamArray lines As String()) As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), "melvolor-tests")
        Directory.CreateDirectory(folder)
        Dim full As String = Path.Combine(folder, name)
        File.WriteAllLines(full, lines)
        Return full
    End Function
End Module
