Imports System.IO
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The main window as the program makes it, shown on the test's X display. A timer answers the
''' message boxes and the save and folder dialogs (each a Form under Mono) that a press opens,
''' and keeps the text of every message box shown.
''' </summary>
Friend Class 画面
    Implements IDisposable

    Friend ReadOnly Form As New メニュー()
    ''' <summary>A folder of the test's own, deleted with the window.</summary>
    Friend ReadOnly 作業 As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "gorilla-" & Guid.NewGuid().ToString("N"))).FullName
    Friend ReadOnly 表示 As New List(Of String)
    Private ReadOnly 答え As New Queue(Of String)
    Private ReadOnly 答えた As New HashSet(Of Form)
    Private ReadOnly 外れ As New List(Of String)
    Private WithEvents 時計 As New Timer With {.Interval = 30}

    Friend Sub New(Optional タブ As Integer = 0)
        Form.Show()
        Form.Tab.SelectedIndex = タブ
        Application.DoEvents()
        時計.Start()
    End Sub

    ''' <summary>
    ''' Presses the button; each dialog it opens takes the next answer: a button's text ("OK",
    ''' "Cancel", "Yes", "No") for a message box, a path or "Cancel" for a save or folder dialog.
    ''' A message box with no answer left gets "OK". An answer that does not fit is cancelled and
    ''' fails the test.
    ''' </summary>
    Friend Sub 押す(ボタン As Button, ParamArray answers As String())
        する(AddressOf ボタン.PerformClick, answers)
    End Sub

    ''' <summary>Does what a user does, answering the dialogs it opens as 押す does.</summary>
    Friend Sub する(操作 As Action, ParamArray answers As String())
        For Each a In answers
            答え.Enqueue(a)
        Next
        表示.Clear()
        操作()
        Application.DoEvents()
        Assert.Empty(外れ)
        Assert.Empty(答え)
    End Sub

    ''' <summary>
    ''' Raises an event the way the control does on a mouse click, through its protected On…
    ''' method, so the handler wired to it runs.
    ''' </summary>
    Friend Shared Sub 起こす(c As Control, method As String, e As EventArgs)
        c.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {e.GetType()}, Nothing).Invoke(c, {e})
    End Sub

    ''' <summary>Clicks the tick box of one row of a file list.</summary>
    Friend Shared Sub チェックを押す(grid As DataGridView, row As Integer)
        grid.CurrentCell = grid.Rows(row).Cells(0)
        起こす(grid, "OnCellContentClick", New DataGridViewCellEventArgs(0, row))
    End Sub

    ''' <summary>The ticks of a file list, row by row.</summary>
    Friend Shared Function チェック(grid As DataGridView) As Boolean()
        Return grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CBool(r.Cells(0).Value)).ToArray()
    End Function

    ''' <summary>Writes a Shift-JIS file of the given lines under the test's folder.</summary>
    Friend Function 書く(name As String, ParamArray lines As String()) As String
        Dim file = Path.Combine(作業, name)
        Directory.CreateDirectory(Path.GetDirectoryName(file))
        System.IO.File.WriteAllLines(file, lines, System.Text.Encoding.GetEncoding(932))
        Return file
    End Function

    ''' <summary>The last message shown.</summary>
    Friend ReadOnly Property 最後 As String
        Get
            Return 表示.Last()
        End Get
    End Property

    Private Shared Function 欄(o As Object, name As String) As Object
        Dim t = o.GetType()
        Do
            Dim f = t.GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic)
            If f IsNot Nothing Then Return f.GetValue(o)
            t = t.BaseType
        Loop
    End Function

    Private Sub 時計_Tick(sender As Object, e As EventArgs) Handles 時計.Tick
        ' The save dialog's form is one and the same each time it is shown again.
        答えた.RemoveWhere(Function(f) Not f.Visible)
        For Each f In Application.OpenForms.Cast(Of Form)().ToArray()
            If Not f.Visible OrElse Not 答えた.Add(f) Then Continue For
            Select Case f.GetType().Name
                Case "MessageBoxForm"
                    表示.Add(欄(f, "msgbox_text"))
                    Dim a = If(答え.Count > 0, 答え.Dequeue(), "OK")
                    Dim buttons = f.Controls.OfType(Of Button)()
                    Dim b = buttons.FirstOrDefault(Function(x) x.Text = a)
                    If b Is Nothing Then
                        外れ.Add("no button " & a & " for " & 表示.Last())
                        b = buttons.Last()
                    End If
                    f.BeginInvoke(New Action(AddressOf b.PerformClick))
                Case "DialogForm"
                    Dim dialog = 欄(f, "owner")
                    Dim b = DirectCast(欄(dialog, "cancelButton"), Button)
                    If 答え.Count = 0 Then
                        外れ.Add("no answer for " & dialog.GetType().Name)
                    ElseIf 答え.Peek() = "Cancel" Then
                        答え.Dequeue()
                    ElseIf TypeOf dialog Is FolderBrowserDialog Then
                        DirectCast(dialog, FolderBrowserDialog).SelectedPath = 答え.Dequeue()
                        b = 欄(dialog, "okButton")
                    Else
                        DirectCast(欄(dialog, "fileNameComboBox"), ComboBox).Text = 答え.Dequeue()
                        b = 欄(dialog, "openSaveButton")
                    End If
                    f.BeginInvoke(New Action(AddressOf b.PerformClick))
                Case "メニュー", "お待ち下さいForm"
                Case Else
                    外れ.Add("unexpected " & f.GetType().Name & ": " & f.Text)
                    f.BeginInvoke(New Action(AddressOf f.Close))
            End Select
        Next
    End Sub

    Friend Sub Dispose() Implements IDisposable.Dispose
        時計.Dispose()
        Form.Dispose()
        Directory.Delete(作業, True)
    End Sub
End Class
