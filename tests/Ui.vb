Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program's forms as a user does: on one STA thread, so that My.Forms hands out the
''' same default instances that the forms use among themselves, and with the dialogs that open
''' meanwhile (login, message boxes) answered from a Windows Forms timer.
''' </summary>
Module Ui

    Private ReadOnly pending As New Queue(Of Action(Of Form))
    Private ReadOnly handled As New List(Of Form)
    Private failure As Exception

    ''' <summary>The texts of the message boxes answered so far in this test.</summary>
    Public ReadOnly Messages As New List(Of String)

    ''' <summary>Resets the database, then runs the test's steps on a fresh STA thread.</summary>
    Public Sub Run(ByVal steps As Action)
        Db.Reset()
        Again(steps)
    End Sub

    ''' <summary>Runs the steps on a fresh STA thread, as a new start of the program, on the same data.</summary>
    Public Sub Again(ByVal steps As Action)
        failure = Nothing
        Dim thread As New Thread(
            Sub()
                Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
                AddHandler timer.Tick, AddressOf AnswerDialog
                timer.Start()
                Try
                    steps()
                Catch ex As Exception
                    failure = If(failure, ex)
                Finally
                    timer.Stop()
                    For Each f As Form In Application.OpenForms.Cast(Of Form).Reverse().ToList()
                        f.Close()
                    Next
                End Try
            End Sub)
        Messages.Clear()
        pending.Clear()
        handled.Clear()
        thread.SetApartmentState(ApartmentState.STA)
        thread.IsBackground = True
        thread.Start()
        If Not thread.Join(30000) AndAlso failure Is Nothing Then failure = New TimeoutException("The forms hang, on: " & String.Join(" / ", Messages))
        If failure IsNot Nothing Then ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>The next dialog that opens is handed to this handler.</summary>
    Public Sub OnDialog(ByVal handler As Action(Of Form))
        pending.Enqueue(handler)
    End Sub

    ''' <summary>The next message boxes that open are answered with these results, in turn.</summary>
    Public Sub Answer(ByVal ParamArray results() As DialogResult)
        For Each result As DialogResult In results
            OnDialog(Sub(box) box.DialogResult = result)
        Next
    End Sub

    Private Sub AnswerDialog(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.Modal AndAlso f.Visible AndAlso Not handled.Contains(f) Then
                handled.Add(f)
                AddHandler f.VisibleChanged, Sub() If Not f.Visible Then handled.Remove(f)
                Dim text As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                If text IsNot Nothing Then Messages.Add(CStr(text.GetValue(f)))
                If pending.Count = 0 Then Throw New Exception("Unexpected dialog: " & If(text Is Nothing, f.Name, Messages.Last()))
                ' Posted rather than called, so that the timer goes on ticking in any dialog the handler opens.
                Dim handler As Action(Of Form) = pending.Dequeue()
                f.BeginInvoke(Sub()
                                  Try
                                      handler(f)
                                  Catch ex As Exception
                                      failure = If(failure, ex)
                                  End Try
                              End Sub)
                Return
            End If
        Next
    End Sub

    ''' <summary>Clicks the row, as a user picks it in the list.</summary>
    Public Sub Pick(ByVal grid As DataGridView, ByVal row As Integer)
        grid.CurrentCell = grid.Rows(row).Cells.Cast(Of DataGridViewCell).First(Function(c) c.Visible)
    End Sub

    ''' <summary>The text of one column in the rows that the list shows.</summary>
    Public Function Column(ByVal grid As DataGridView, ByVal index As Integer) As String()
        Return grid.Rows.Cast(Of DataGridViewRow).Where(Function(r) r.Visible).Select(Function(r) CStr(r.Cells(index).Value)).ToArray()
    End Function

    ''' <summary>Logs in as the administrator and opens a tab.</summary>
    Public Function Login(ByVal tab As Func(Of frmMain, TabPage)) As frmMain
        Dim main As frmMain = Login()
        main.TabControl.SelectedTab = tab(main)
        Return main
    End Function

    ''' <summary>Starts the main window as the program does and logs in through the login dialog.</summary>
    Public Function Login(Optional ByVal user As String = "admin.bookme", Optional ByVal password As String = "admin") As frmMain
        OnDialog(Sub(f)
                     Dim dialog As frmlogin = DirectCast(f, frmlogin)
                     dialog.tb_usr.Text = user
                     dialog.mtb_pwd.Text = password
                     dialog.btn_OK.PerformClick()
                 End Sub)
        Dim main As frmMain = Global.BookMe.My.MyProject.Forms.frmMain
        main.Show()
        Return main
    End Function

End Module
