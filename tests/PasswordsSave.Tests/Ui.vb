Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Runs a test as the program runs: on a thread of its own, so that My.Forms gives it new windows, in an
' empty working folder, with a timer that reads and closes each message box and hands each other dialog
' to OnDialog (which closes it unless a test says otherwise). What fails in an answer fails the test.
Module Ui
    Public Messages As List(Of String)
    Public OnDialog As Action(Of Form)
    Private failure As Exception

    Public ReadOnly Property Forms As PasswordsSave.My.MyProject.MyForms
        Get
            Return PasswordsSave.My.MyProject.Forms
        End Get
    End Property

    Public Sub Run(ByVal body As Action)
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(folder)
        Environment.CurrentDirectory = folder
        Messages = New List(Of String)
        OnDialog = Sub(f) f.Close()
        ' What a new start of the program holds.
        Module2.ActionSave = Nothing
        Module2.OnTop = False
        failure = Nothing
        Dim thread As New Thread(
            Sub()
                Dim answered As New HashSet(Of Form)
                Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
                AddHandler timer.Tick, Sub() AnswerOpenDialogs(answered)
                timer.Start()
                Try
                    body()
                Catch ex As Exception
                    failure = If(failure, ex)
                End Try
                timer.Stop()
                For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                    f.Dispose()
                Next
            End Sub)
        thread.SetApartmentState(ApartmentState.STA)
        thread.IsBackground = True
        thread.Start()
        If Not thread.Join(TimeSpan.FromMinutes(2)) Then Throw New TimeoutException("The program did not answer within two minutes.")
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    Private Sub AnswerOpenDialogs(ByVal answered As HashSet(Of Form))
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            If f.Visible AndAlso f.Modal AndAlso answered.Add(f) Then
                ' Answered after this tick, so that the timer ticks again for what the answer opens.
                f.BeginInvoke(New Action(
                    Sub()
                        Dim text As Reflection.FieldInfo = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                        Try
                            If text Is Nothing Then
                                Messages.Add(f.Text)
                                OnDialog(f)
                            Else
                                Messages.Add(CStr(text.GetValue(f)))
                                f.Close()
                            End If
                        Catch ex As Exception
                            failure = If(failure, ex)
                            f.Close()
                        End Try
                        answered.Remove(f)
                    End Sub))
            End If
        Next
    End Sub

    ' Answers the dialogs of type T with the given steps; the others are closed.
    Public Sub Answer(Of T As Form)(ByVal steps As Action(Of T))
        OnDialog = Sub(f)
                       If TypeOf f Is T Then steps(DirectCast(f, T)) Else f.Close()
                   End Sub
    End Sub

    ' Starts the program's login window, or finds it, and logs in; returns the data window, if one opened.
    Public Function Login(ByVal password As String) As FormData
        If Not Forms.FormLogin.Visible Then Forms.FormLogin.Show()
        Forms.FormLogin.txtPassLogin.Text = password
        Forms.FormLogin.btnOpenUser.PerformClick()
        Return Application.OpenForms.OfType(Of FormData)().FirstOrDefault()
    End Function

    ' Logs in again: closes the data window and opens the records anew.
    Public Function Relogin(ByVal data As FormData, ByVal password As String) As FormData
        data.Close()
        Return Login(password)
    End Function

    ' Adds a record through FormNew: title, user name, KIN, password, web address, question, answer.
    Public Sub AddRecord(ByVal data As FormData, ByVal ParamArray fields() As String)
        Answer(Of FormNew)(Sub(form)
                       Dim boxes() As TextBox = {form.TextBox1, form.TextBox2, form.TextBox3, form.TextBox4, form.TextBox5, form.TextBox6, form.TextBox7}
                       For i As Integer = 0 To fields.Length - 1
                           boxes(i).Text = fields(i)
                       Next
                       form.btnSave.PerformClick()
                   End Sub)
        data.btnNew.PerformClick()
        OnDialog = Sub(f) f.Close()
    End Sub

    ' What the data window shows: the record's title, then TextBox1 to TextBox6.
    Public Function Shown(ByVal data As FormData) As String
        Return String.Join("|", data.ComboBox1.Text, data.TextBox1.Text, data.TextBox2.Text, data.TextBox3.Text, data.TextBox4.Text, data.TextBox5.Text, data.TextBox6.Text)
    End Function
End Module
