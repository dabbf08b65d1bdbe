Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading
Imports Mono.Data.Sqlite

' Every test shares the one database file the program reads.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs a test's body as the program runs: on a new UI thread, so that every form's default
''' instance is new, against a new database made from DBbakup.sql, in the folder the program reads
''' (under dotnet test, the test host's), answering each message box and keeping its text.
''' </summary>
Public Module Ui
    Public Messages As New List(Of String)
    Public Answer As DialogResult = DialogResult.OK

    Friend ReadOnly Property Forms As Weight_Manege.My.MyProject.MyForms
        Get
            Return Weight_Manege.My.MyProject.Forms
        End Get
    End Property

    Public Sub Run(body As Action)
        For Each name As String In Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory).Where(Function(f) f.EndsWith(".sql") OrElse f.EndsWith(".rpt") OrElse f.EndsWith(".html"))
            File.Copy(name, Path.Combine(Application.StartupPath, Path.GetFileName(name)), True)
        Next
        File.Delete(DbPath)
        Exec(File.ReadAllText(Path.Combine(Application.StartupPath, "DBbakup.sql")))
        Messages = New List(Of String)
        Answer = DialogResult.OK

        Dim failure As ExceptionDispatchInfo = Nothing
        Dim thread As New Thread(
            Sub()
                Dim closer As New Windows.Forms.Timer() With {.Interval = 50}
                AddHandler closer.Tick, AddressOf CloseMessageBoxes
                closer.Start()
                Try
                    body()
                Catch ex As Exception
                    failure = ExceptionDispatchInfo.Capture(ex)
                Finally
                    closer.Stop()
                    For Each form As Form In Application.OpenForms.Cast(Of Form)().ToList()
                        form.Dispose()
                    Next
                End Try
            End Sub)
        thread.SetApartmentState(ApartmentState.STA)
        thread.Start()
        thread.Join()
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    Private Sub CloseMessageBoxes(sender As Object, e As EventArgs)
        For Each form As Form In Application.OpenForms.Cast(Of Form)().ToList()
            Dim text As FieldInfo = form.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
            If text IsNot Nothing Then
                Messages.Add(text.GetValue(form).ToString())
                form.DialogResult = Answer
            End If
        Next
    End Sub

    Public ReadOnly Property DbPath As String
        Get
            Return Path.Combine(Application.StartupPath, "DBbakup.accdb")
        End Get
    End Property

    Public Function Scalar(sql As String) As Object
        Using connection As New SqliteConnection("Data Source=" & DbPath)
            connection.Open()
            Using command As New SqliteCommand(sql, connection)
                Return command.ExecuteScalar()
            End Using
        End Using
    End Function

    Public Sub Exec(sql As String)
        Using connection As New SqliteConnection("Data Source=" & DbPath)
            connection.Open()
            Using command As New SqliteCommand(sql, connection)
                command.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>Logs in through the login form, as the program starts.</summary>
    Public Sub LogIn(user As String, password As String)
        Dim login As Weight_Manege.LoginForm = Forms.LoginForm
        login.Show()
        login.TextBox1.Text = user
        login.TextBox2.Text = password
        login.Button1.PerformClick()
    End Sub
End Module
