Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports Mono.Data.Sqlite

' Every test runs the program in the one process, with its current directory and settings.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Starts the program as its start does, with a fresh database in a folder of its own as the
''' current directory, on a thread of its own. Its modal boxes are answered from a queue: a
''' DialogResult for a message box, a String for an InputBox; a box with nothing queued gets OK.
''' </summary>
Public Class ProgramRunner
    Implements IDisposable

    Public ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "kakeibo-" & Guid.NewGuid().ToString("N"))
    Public ReadOnly Messages As New List(Of String)
    Public Form As Form1
    Private ReadOnly _answers As New Queue(Of Object)
    Private ReadOnly _shown As New ManualResetEvent(False)
    Private _thread As Thread
    Private _app As My.MyApplication
    Private _opening As IAsyncResult
    ' Only the runner of the test that runs answers boxes, should an earlier program still be open.
    Private Shared _current As ProgramRunner

    Public Sub New()
        Directory.CreateDirectory(Folder)
        Execute(File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "誰でも家計簿.sql")))
        Try
            DeleteSetting("License_kakeibo")
        Catch ex As ArgumentException
        End Try
    End Sub

    Public ReadOnly Property DatabaseFile As String
        Get
            Return Path.Combine(Folder, "誰でも家計簿.mdb")
        End Get
    End Property

    ''' <summary>Runs SQL on the database file itself, not through the program.</summary>
    Public Sub Execute(ByVal sql As String)
        Using con As New SqliteConnection("Data Source=" & DatabaseFile), cmd As New SqliteCommand(sql, con)
            con.Open()
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>The first column of every row the query gives, read from the database file.</summary>
    Public Function Query(ByVal sql As String) As List(Of Object)
        Dim values As New List(Of Object)
        Using con As New SqliteConnection("Data Source=" & DatabaseFile), cmd As New SqliteCommand(sql, con)
            con.Open()
            Using reader = cmd.ExecuteReader()
                While reader.Read()
                    values.Add(reader(0))
                End While
            End Using
        End Using
        Return values
    End Function

    Public Sub Answer(ByVal ParamArray answers() As Object)
        SyncLock _answers
            For Each value In answers
                _answers.Enqueue(value)
            Next
        End SyncLock
    End Sub

    ''' <summary>Starts the program and waits until Form1 is shown or the program has ended.</summary>
    Public Sub Start()
        _current = Me
        Directory.SetCurrentDirectory(Folder)
        _thread = New Thread(
            Sub()
                Dim timer As New Windows.Forms.Timer With {.Interval = 50}
                AddHandler timer.Tick, AddressOf AnswerBoxes
                timer.Start()
                Try
                    _app = New My.MyApplication()
                    _app.Run(New String() {})
                Catch ex As Exception
                    Messages.Add(ex.ToString())
                End Try
                timer.Dispose()
            End Sub)
        _thread.SetApartmentState(ApartmentState.STA)
        _thread.Start()
        Dim waited As Integer = 0
        While Not _shown.WaitOne(50)
            If Not _thread.IsAlive Then
                Return
            End If
            waited += 50
            If waited > 30000 Then
                Throw New TimeoutException("Form1 was not shown: " & String.Join(" / ", Messages))
            End If
        End While
    End Sub

    Public ReadOnly Property Ended As Boolean
        Get
            Return _thread.Join(10000)
        End Get
    End Property

    ''' <summary>Runs an action on the program's thread and waits for it.</summary>
    Public Sub Run(ByVal action As Action)
        Form.Invoke(action)
    End Sub

    ''' <summary>Shows the tab that holds a control and clicks it, as a user does.</summary>
    Public Sub Click(ByVal button As Button)
        Run(Sub()
                Dim parent As Control = button.Parent
                While parent IsNot Nothing
                    If TypeOf parent Is TabPage Then
                        Form.TabControl1.SelectedTab = CType(parent, TabPage)
                    End If
                    parent = parent.Parent
                End While
                button.PerformClick()
            End Sub)
    End Sub

    ''' <summary>Clicks something that opens a window, without waiting for it to close, and gives the window.</summary>
    Public Function Open(Of T As Form)(ByVal click As Action) As T
        Dim before As T() = Nothing
        Run(Sub() before = Application.OpenForms.OfType(Of T)().ToArray())
        _opening = Form.BeginInvoke(click)
        For waited As Integer = 0 To 10000 Step 50
            Dim window As T = Nothing
            Run(Sub() window = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Visible AndAlso Not before.Contains(f)))
            If window IsNot Nothing Then
                Return window
            End If
            Thread.Sleep(50)
        Next
        Throw New TimeoutException(GetType(T).Name & " was not opened: " & String.Join(" / ", Messages))
    End Function

    ''' <summary>Types into a box and leaves it, so that its binding writes the text to the row.</summary>
    Public Sub Type(ByVal box As TextBox, ByVal text As String)
        Run(Sub()
                box.Text = text
                For Each binding As Binding In box.DataBindings
                    binding.WriteValue()
                Next
            End Sub)
    End Sub

    ''' <summary>Raises one of a grid's cell events, such as CellClick, for a row and column.</summary>
    Public Sub CellEvent(ByVal grid As DataGridView, ByVal name As String, ByVal column As Integer, ByVal row As Integer)
        Run(Sub()
                grid.CurrentCell = grid.Rows(row).Cells(column)
                grid.GetType().GetMethod("On" & name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grid, New Object() {New DataGridViewCellEventArgs(column, row)})
            End Sub)
    End Sub

    ''' <summary>Sends Enter to the focused part of a control, as a key press reaches it.</summary>
    Public Shared Sub PressEnter(ByVal control As Control)
        Dim enter As Message = Message.Create(control.Handle, &H100, New IntPtr(Keys.Enter), IntPtr.Zero)
        control.PreProcessMessage(enter)
    End Sub

    Private Sub AnswerBoxes(ByVal sender As Object, ByVal e As EventArgs)
        If _current IsNot Me Then
            Return
        End If
        If Form Is Nothing Then
            Form = CType(GetType(ApplicationServices.WindowsFormsApplicationBase).GetProperty("MainForm", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(_app), Form1)
            If Form IsNot Nothing Then
                AddHandler Form.Shown, Sub() _shown.Set()
            End If
        End If
        For Each box As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not box.Visible OrElse box.DialogResult <> DialogResult.None Then
                Continue For
            End If
            Dim answer As Object = DialogResult.OK
            Select Case box.GetType().Name
                Case "MessageBoxForm"
                    Messages.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)))
                Case "Form"
                    Messages.Add(box.Controls.OfType(Of Label)().First().Text)
                Case "DialogForm"
                    Messages.Add(box.Text)
                Case "ThreadExceptionDialog"
                    Messages.Add(String.Join(" ", box.Controls.Cast(Of Control)().Select(Function(c) c.Text)))
                Case Else
                    Continue For
            End Select
            SyncLock _answers
                If _answers.Count > 0 Then
                    answer = _answers.Dequeue()
                End If
            End SyncLock
            If TypeOf answer Is String Then
                box.Controls.OfType(Of TextBox)().First().Text = CStr(answer)
                answer = DialogResult.OK
            End If
            box.DialogResult = CType(answer, DialogResult)
        Next
    End Sub

    ''' <summary>Closes the program if it still runs, leaving unsaved rows and taking no backup.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        If _opening IsNot Nothing Then
            Form.EndInvoke(_opening)
        End If
        If _thread IsNot Nothing AndAlso _thread.IsAlive AndAlso Form.IsHandleCreated Then
            Dim unsaved As Boolean
            Run(Sub() unsaved = Form.誰でも家計簿DataSet.HasChanges())
            If unsaved Then
                Answer(DialogResult.Yes)
            End If
            Answer(DialogResult.No)
            Form.BeginInvoke(New Action(AddressOf Form.Close))
            If Not _thread.Join(10000) Then
                Throw New TimeoutException("The program did not close: " & String.Join(" / ", Messages))
            End If
        End If
        Directory.SetCurrentDirectory(Path.GetTempPath())
        Directory.Delete(Folder, True)
    End Sub
End Class
