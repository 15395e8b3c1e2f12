''' <summary>
''' Test helper. The program's forms live on one UI thread, as in the program (its default form
''' instances belong to the thread that makes them). A test drives that thread as a user would: Run
''' does work on it and waits, Post starts an action that opens a modal dialog, and the Wait and
''' Answer functions find the dialog that is open and answer it.
''' </summary>
Public Module Ui
    Private host As Control

    Private Sub Start()
        If host IsNot Nothing Then Exit Sub
        Dim ready As New Threading.ManualResetEvent(False)
        Dim t As New Threading.Thread(Sub()
                                          host = New Control()
                                          host.CreateControl()
                                          Dim handle As IntPtr = host.Handle
                                          ready.Set()
                                          Application.Run()
                                      End Sub)
        t.IsBackground = True
        t.SetApartmentState(Threading.ApartmentState.STA)
        t.Start()
        ready.WaitOne()
    End Sub

    Public Function Run(Of T)(ByVal f As Func(Of T)) As T
        Start()
        Return CType(host.Invoke(f), T)
    End Function

    Public Sub Run(ByVal a As Action)
        Start()
        host.Invoke(a)
    End Sub

    ''' <summary>The action Post started last: a dialog being answered belongs to it.</summary>
    Private lastpost As Runtime.CompilerServices.StrongBox(Of Boolean)

    Public Sub Post(ByVal a As Action)
        Start()
        Dim done As New Runtime.CompilerServices.StrongBox(Of Boolean)(False)
        lastpost = done
        host.BeginInvoke(Sub()
                             Try
                                 a()
                             Finally
                                 done.Value = True
                             End Try
                         End Sub)
    End Sub

    ''' <summary>The main window, the program's own default instance.</summary>
    Public ReadOnly Property Main As Form1
        Get
            Return Run(Function() Global.ExtractAnyMail.My.MyProject.Forms.Form1)
        End Get
    End Property

    ''' <summary>Waits until the condition holds on the UI thread.</summary>
    Public Sub WaitUntil(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 30)
        Dim limit As Date = Now.AddSeconds(seconds)
        Do Until Run(condition)
            If Now > limit Then Throw New TimeoutException("condition not met")
            Threading.Thread.Sleep(50)
        Loop
    End Sub

    ''' <summary>Waits for the newest open form that fits and returns it.</summary>
    Public Function WaitForm(ByVal fits As Func(Of Form, Boolean), Optional ByVal seconds As Integer = 30) As Form
        Dim found As Form = Nothing
        WaitUntil(Function()
                      found = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Visible AndAlso fits(f))
                      Return found IsNot Nothing
                  End Function, seconds)
        Return found
    End Function

    Public Function WaitForm(Of T As Form)() As T
        Return CType(WaitForm(Function(f) TypeOf f Is T), T)
    End Function

    ''' <summary>
    ''' Answers the open message box with the button of that text and returns its message, once the
    ''' action that showed it has carried on (to its end, or to the next dialog it opens).
    ''' </summary>
    Public Function Answer(Optional ByVal button As String = "OK") As String
        Dim box As Form = WaitForm(Function(f) f.GetType().Name = "MessageBoxForm")
        Dim before As Form() = OpenNow()
        Dim message As String = Run(Function()
                                        Dim text As String = CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box))
                                        Click(box, button)
                                        Return text
                                    End Function)
        Settle(before)
        Return message
    End Function

    ''' <summary>
    ''' Waits until the posted action that showed the dialog just answered has carried on: to its end,
    ''' or to a dialog that was not open before the answer.
    ''' </summary>
    Private Sub Settle(ByVal before As Form())
        Dim action As Runtime.CompilerServices.StrongBox(Of Boolean) = lastpost
        If action Is Nothing Then Exit Sub
        WaitUntil(Function() action.Value OrElse Application.OpenForms.Cast(Of Form)().Any(Function(f) f.Visible AndAlso Not before.Contains(f)))
    End Sub

    Private Function OpenNow() As Form()
        Return Run(Function() Application.OpenForms.Cast(Of Form)().ToArray())
    End Function

    ''' <summary>Types into the open input box and presses OK, or Cancel when text is Nothing.</summary>
    Public Sub AnswerInput(ByVal text As String)
        Dim box As Form = WaitForm(Function(f) f.GetType() Is GetType(Form) AndAlso f.Controls.OfType(Of TextBox)().Any())
        Dim before As Form() = OpenNow()
        Run(Sub()
                If text Is Nothing Then
                    Click(box, "Cancel")
                Else
                    box.Controls.OfType(Of TextBox)().First().Text = text
                    Click(box, "OK")
                End If
            End Sub)
        Settle(before)
    End Sub

    ''' <summary>Types the path into the open save dialog and presses Save.</summary>
    Public Sub AnswerSave(ByVal path As String)
        Dim dialog As Form = WaitForm(Function(f) f.Text = "Save As")
        Run(Sub()
                Dim names = dialog.Controls.OfType(Of ComboBox)().Where(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                names.First().Text = path
                Click(dialog, "Save")
            End Sub)
    End Sub

    Public Sub Click(ByVal parent As Control, ByVal text As String)
        Dim target As Button = Nothing
        For Each b As Button In AllControls(parent).OfType(Of Button)()
            If b.Text = text Then target = b
        Next
        If target Is Nothing Then Throw New InvalidOperationException("no button " & text)
        target.PerformClick()
    End Sub

    Private Function AllControls(ByVal parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(AllControls(c)))
    End Function
End Module
