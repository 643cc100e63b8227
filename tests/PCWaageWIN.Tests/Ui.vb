Imports System.Collections.Generic
Imports System.Linq
Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's forms on one UI thread with a message loop, as the program does, and
''' answers the modal windows (dialogs, message boxes) that a job opens on the way.
''' </summary>
Public NotInheritable Class Ui
    Private Shared Invoker As Control

    Shared Sub New()
        ' The UI thread must not touch this class while its type initialiser waits for it.
        Dim ready As New ManualResetEvent(False)
        Dim made As Control = Nothing
        Dim t As New Thread(Sub()
                                made = New Control()
                                Dim handle As IntPtr = made.Handle
                                ready.Set()
                                Application.Run()
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        ready.WaitOne()
        Invoker = made
    End Sub

    Public Shared Function Run(Of T)(ByVal job As Func(Of T)) As T
        Return CType(Invoker.Invoke(job), T)
    End Function

    Public Shared Sub Run(ByVal job As Action)
        Invoker.Invoke(job)
    End Sub

    ''' <summary>
    ''' Runs the job on the UI thread. Each modal window that opens meanwhile goes, in order, to
    ''' the next answer (a window without an answer is closed). Returns the caption and message of
    ''' each window; an answer that fails fails the job.
    ''' </summary>
    Public Shared Function Answering(ByVal job As Action, ByVal ParamArray answers() As Action(Of Form)) As List(Of String)
        Dim seen As New List(Of String)
        Dim failure As Exception = Nothing
        Run(Sub()
                Dim handled As New HashSet(Of Form)
                Dim timer As New System.Windows.Forms.Timer With {.Interval = 100}
                AddHandler timer.Tick, Sub()
                                           For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                               If f.Modal AndAlso f.Visible AndAlso handled.Add(f) Then
                                                   Dim answer As Action(Of Form) = If(seen.Count < answers.Length, answers(seen.Count), Sub(w) w.Close())
                                                   seen.Add(WindowText(f))
                                                   Invoker.BeginInvoke(New Action(Sub()
                                                                                      Try
                                                                                          answer(f)
                                                                                      Catch ex As Exception
                                                                                          failure = ex
                                                                                          f.Close()
                                                                                      End Try
                                                                                  End Sub))
                                               End If
                                           Next
                                       End Sub
                timer.Start()
                Try
                    job()
                Finally
                    timer.Dispose()
                End Try
            End Sub)
        If failure IsNot Nothing Then Throw New Exception("An answer failed: " & failure.Message, failure)
        Return seen
    End Function

    ''' <summary>An answer that closes the window with the given result, as its button would.</summary>
    Public Shared Function Press(ByVal result As DialogResult) As Action(Of Form)
        Return Sub(f) f.DialogResult = result
    End Function

    ''' <summary>Caption and, for a message box, its message.</summary>
    Public Shared Function WindowText(ByVal f As Form) As String
        Dim message As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        Return f.Text & If(message Is Nothing, "", "|" & CStr(message.GetValue(f)))
    End Function

    ''' <summary>Calls a private handler or routine of a form, as its event would.</summary>
    Public Shared Function CallPrivate(ByVal target As Object, ByVal name As String, ByVal ParamArray args() As Object) As Object
        Return target.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).Invoke(target, args)
    End Function

    ''' <summary>Reads a private field of a form, such as its counters.</summary>
    Public Shared Function Field(ByVal target As Object, ByVal name As String) As Object
        Return target.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(target)
    End Function

    Public Shared Sub SetField(ByVal target As Object, ByVal name As String, ByVal value As Object)
        target.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(target, value)
    End Sub

    ''' <summary>Clicks a menu item of a bar by the texts a user reads on the way to it.</summary>
    Public Shared Sub ClickMenu(ByVal bar As Control, ByVal ParamArray path() As String)
        Dim items As ToolStripItemCollection = bar.Controls.OfType(Of ToolStrip)().First().Items
        Dim item As ToolStripItem = Nothing
        For Each text As String In path
            item = items.Cast(Of ToolStripItem)().First(Function(i) i.Text = text)
            If TypeOf item Is ToolStripDropDownItem Then items = CType(item, ToolStripDropDownItem).DropDownItems
        Next
        item.PerformClick()
    End Sub
End Class
