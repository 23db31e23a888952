Imports System.Reflection
Imports System.Threading

''' <summary>
''' Runs test bodies on one UI thread, answers modal message boxes and modal dialogs the way a
''' person would (a WinForms timer looks for them), and drives the program from its start.
''' </summary>
Public Module UI

    ''' <summary>Texts of the message boxes shown since the last Reset, in order.</summary>
    Public ReadOnly Messages As New List(Of String)

    ''' <summary>Answers for Yes/No (or OK/Cancel) boxes, taken in order; OK/Yes when empty.</summary>
    Public ReadOnly Answers As New Queue(Of DialogResult)

    ''' <summary>Actions run once on the next open form of the given type (modal dialogs).</summary>
    Private ReadOnly Handlers As New List(Of KeyValuePair(Of Type, Action(Of Form)))

    Private WithEvents Tmr_Watch As Windows.Forms.Timer

    ''' <summary>The first failure of an action run by When.</summary>
    Private Failure As Exception

    ''' <summary>A control of the test thread that always has a handle, to post actions through.</summary>
    Private Invoker As Windows.Forms.Control

    Public Sub Reset()
        Failure = Nothing
        Messages.Clear()
        Answers.Clear()
        Handlers.Clear()
    End Sub

    ''' <summary>Runs Body on a new STA thread with the watcher on, and rethrows its failure.</summary>
    Public Sub Run(ByVal Body As Action)
        Dim lexc As Exception = Nothing
        Dim lthr As New Thread(Sub()
                                   Try
                                       Reset()
                                       ' An exception no handler of the program caught fails the test (Mono would otherwise
                                       ' close every form).
                                       AddHandler Application.ThreadException, Sub(s, e)
                                                                                   If Failure Is Nothing Then Failure = e.Exception
                                                                               End Sub
                                       Invoker = New Windows.Forms.Control
                                       Invoker.CreateControl()
                                       Tmr_Watch = New Windows.Forms.Timer With {.Interval = 50}
                                       Tmr_Watch.Start()
                                       Body()
                                       If Failure IsNot Nothing Then Throw New Exception("On the form: " & Failure.Message, Failure)
                                   Catch ex As Exception
                                       lexc = ex
                                   Finally
                                       Tmr_Watch.Stop()
                                       For Each lfrm As Form In Application.OpenForms.Cast(Of Form).ToList
                                           Try
                                               lfrm.Dispose()
                                           Catch
                                           End Try
                                       Next
                                   End Try
                               End Sub)
        lthr.SetApartmentState(ApartmentState.STA)
        lthr.Start()
        If Not lthr.Join(TimeSpan.FromSeconds(60)) Then Throw New TimeoutException("The test body did not finish")
        If lexc IsNot Nothing Then Throw New Exception(lexc.Message & " | messages: " & String.Join(" || ", Messages), lexc)
    End Sub

    ''' <summary>Runs Action on the next form of type T that opens (for modal dialogs).</summary>
    Public Sub [When](Of T As Form)(ByVal Action As Action(Of T))
        Handlers.Add(New KeyValuePair(Of Type, Action(Of Form))(GetType(T), Sub(f) Action(CType(f, T))))
    End Sub

    Private Sub Tmr_Watch_Tick(sender As Object, e As EventArgs) Handles Tmr_Watch.Tick
        For Each lfrm As Form In Application.OpenForms.Cast(Of Form).ToList
            If Not lfrm.Visible Then Continue For
            If lfrm.GetType.Name = "MessageBoxForm" Then
                Tmr_Watch.Stop()
                Messages.Add(Message_Text(lfrm))
                lfrm.DialogResult = If(Answers.Count > 0, Answers.Dequeue(), If(Has_Button(lfrm, "Yes"), DialogResult.Yes, DialogResult.OK))
                Tmr_Watch.Start()
                Exit Sub
            End If
            Dim lidx As Integer = Handlers.FindIndex(Function(h) h.Key Is lfrm.GetType)
            If lidx >= 0 Then
                Dim lact As Action(Of Form) = Handlers(lidx).Value
                Handlers.RemoveAt(lidx)
                ' Run outside the Tick (Mono does not tick a busy timer again), so message boxes and
                ' dialogs that the action opens are answered too; a failure is kept for Run.
                Invoker.BeginInvoke(New MethodInvoker(Sub()
                                                        Try
                                                            lact(lfrm)
                                                        Catch ex As Exception
                                                            If Failure Is Nothing Then Failure = ex
                                                            lfrm.Close()
                                                        End Try
                                                    End Sub))
                Exit Sub
            End If
        Next
    End Sub

    Private Function Message_Text(ByVal Box As Form) As String
        Dim lfld As FieldInfo = Box.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        If lfld IsNot Nothing Then Return CStr(lfld.GetValue(Box))
        Return String.Join(" ", Box.GetType.GetFields(BindingFlags.NonPublic Or BindingFlags.Instance).Where(Function(f) f.FieldType Is GetType(String)).Select(Function(f) CStr(f.GetValue(Box))))
    End Function

    Private Function Has_Button(ByVal Box As Form, ByVal Name As String) As Boolean
        Dim lfld As FieldInfo = Box.GetType.GetField("msgbox_buttons", BindingFlags.NonPublic Or BindingFlags.Instance)
        If lfld Is Nothing Then Return False
        Return lfld.GetValue(Box).ToString.Contains(Name)
    End Function

    ''' <summary>Lets queued window messages and timers run for a moment.</summary>
    Public Sub Pump(Optional ByVal Milliseconds As Integer = 100)
        Dim ldt_End As Date = Now.AddMilliseconds(Milliseconds)
        Do
            Application.DoEvents()
            Thread.Sleep(10)
        Loop While Now < ldt_End
    End Sub

    ''' <summary>Lets events run until no form of type T is open (at most 20 s).</summary>
    Public Sub Wait_Closed(Of T As Form)()
        Dim ldt_End As Date = Now.AddSeconds(20)
        While Application.OpenForms.OfType(Of T).Any AndAlso Now < ldt_End
            Pump(50)
        End While
    End Sub

    Public Function Find(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T).LastOrDefault
    End Function

    Public Function Control(Of T As Windows.Forms.Control)(ByVal Form As Form, ByVal Name As String) As T
        Return CType(Form.Controls.Find(Name, True).First, T)
    End Function

    ''' <summary>Clicks a toolbar button (or a plain button) of the form by its Name, then lets events run.</summary>
    Public Sub Click(ByVal Form As Form, ByVal Name As String)
        For Each ltsp As ToolStrip In All_Controls(Form).OfType(Of ToolStrip)
            Dim litm As ToolStripItem() = ltsp.Items.Find(Name, True)
            If litm.Length > 0 Then
                litm(0).PerformClick()
                Pump()
                Exit Sub
            End If
        Next
        ' Not on a tool bar: a button, or an item of a context menu, by its member name.
        Dim lobj As Object = Field(Form, Name)
        If TypeOf lobj Is ToolStripItem Then CType(lobj, ToolStripItem).PerformClick() Else CType(lobj, Button).PerformClick()
        Pump()
    End Sub

    Private Function All_Controls(ByVal Parent As Windows.Forms.Control) As IEnumerable(Of Windows.Forms.Control)
        Return Parent.Controls.Cast(Of Windows.Forms.Control).SelectMany(Function(c) {c}.Concat(All_Controls(c)))
    End Function

    ''' <summary>Calls a private member of a form (a handler) as the form's own event would.</summary>
    Public Function Invoke(ByVal Target As Object, ByVal Method As String, ParamArray Args As Object()) As Object
        Dim lmth As MethodInfo = Target.GetType.GetMethod(Method, BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance)
        Try
            Return lmth.Invoke(Target, Args)
        Catch ex As TargetInvocationException
            Throw ex.InnerException
        End Try
    End Function

    Public Function Field(ByVal Target As Object, ByVal Name As String) As Object
        Dim lfld As FieldInfo = Target.GetType.GetField(Name, BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.IgnoreCase)
        If lfld IsNot Nothing Then Return lfld.GetValue(Target)
        Return Target.GetType.GetProperty(Name, BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.IgnoreCase).GetValue(Target)
    End Function

    ''' <summary>
    ''' Answers the next file or folder dialog as a user would: the folder picked and OK pressed, or
    ''' the file name typed and Open/Save pressed.
    ''' </summary>
    Public Sub Answer_File_Dialog(ByVal Path As String)
        Dim ltmr As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler ltmr.Tick, Sub()
                                  Dim lfrm As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Visible AndAlso f.GetType.Name = "DialogForm")
                                  If lfrm Is Nothing Then Exit Sub
                                  ltmr.Stop()
                                  Dim ldlg As Object = Private_Field(lfrm, "owner")
                                  If TypeOf ldlg Is FolderBrowserDialog Then
                                      CType(ldlg, FolderBrowserDialog).SelectedPath = Path
                                      lfrm.DialogResult = DialogResult.OK
                                  Else
                                      CType(Private_Field(ldlg, "fileNameComboBox"), ComboBox).Text = Path
                                      CType(Private_Field(ldlg, "openSaveButton"), Button).PerformClick()
                                  End If
                              End Sub
        ltmr.Start()
    End Sub

    Public Function Private_Field(ByVal Target As Object, ByVal Name As String) As Object
        Dim ltyp As Type = Target.GetType
        Do Until ltyp.GetField(Name, BindingFlags.Instance Or BindingFlags.NonPublic) IsNot Nothing
            ltyp = ltyp.BaseType
        Loop
        Return ltyp.GetField(Name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(Target)
    End Function

End Module
