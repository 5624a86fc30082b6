Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs test code on one long-lived UI thread (the program's default form instances live per thread),
''' answers the message boxes the code raises on the way and records their texts.
''' </summary>
Public Module Ui

    Private ReadOnly Ready As New ManualResetEvent(False)
    Private Host As Control
    Public ReadOnly Messages As New List(Of String)
    Public Answer As DialogResult = DialogResult.No

    Private Sub Start()
        If Host IsNot Nothing Then Return
        Dim t As New Thread(Sub()
                                Host = New Control()
                                Host.CreateControl()
                                Dim h = Host.Handle
                                Ready.Set()
                                Application.Run()
                            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        Ready.WaitOne()
    End Sub

    ''' <summary>Runs the action on the UI thread; message boxes get <see cref="Answer"/>.</summary>
    Public Sub Run(ByVal action As Action)
        Start()
        Dim failure As Exception = Nothing
        Host.Invoke(Sub()
                        Dim closer As New Windows.Forms.Timer With {.Interval = 50}
                        AddHandler closer.Tick, AddressOf CloseMessageBoxes
                        closer.Start()
                        Try
                            action()
                        Catch ex As Exception
                            failure = ex
                        Finally
                            closer.Stop()
                            closer.Dispose()
                        End Try
                    End Sub)
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>Lets the UI thread handle its pending events (timers, shown forms).</summary>
    Public Sub Pump(ByVal milliseconds As Integer)
        Dim until = DateTime.Now.AddMilliseconds(milliseconds)
        While DateTime.Now < until
            Application.DoEvents()
            Thread.Sleep(10)
        End While
    End Sub

    Private Sub CloseMessageBoxes(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If f.GetType().Name = "MessageBoxForm" Then
                Dim field = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                Messages.Add(f.Text & "|" & If(field IsNot Nothing, CStr(field.GetValue(f)), ""))
                f.DialogResult = Answer
            End If
        Next
    End Sub

    ''' <summary>A fresh copy of the program's Data folder as UserPath.</summary>
    Public Function NewDataFolder() As String
        Dim source As String = Path.Combine(Path.GetDirectoryName(GetType(Global.App.MainForm).Assembly.Location), "Data")
        Dim target As String = Path.Combine(Path.GetTempPath(), "apptest_" & Guid.NewGuid().ToString("N")) & Path.DirectorySeparatorChar
        For Each f As String In Directory.GetFiles(source, "*", SearchOption.AllDirectories)
            Dim dest As String = Path.Combine(target, f.Substring(source.Length + 1))
            Directory.CreateDirectory(Path.GetDirectoryName(dest))
            File.Copy(f, dest)
        Next
        Return target
    End Function

    ''' <summary>Raises a control's (or timer's) event through its protected On... method, as the control itself does.</summary>
    Public Sub Raise(ByVal target As Object, ByVal method As String, ByVal e As EventArgs)
        target.GetType().GetMethod(method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, New Object() {e})
    End Sub

    ''' <summary>Runs the test with a fresh copy of the Data folder as UserPath; UserPath, the working folder and the folder are restored after.</summary>
    Public Sub WithDataFolder(ByVal test As Action(Of String))
        Dim savedPath As String = Global.App.MainForm.UserPath
        Dim savedDirectory As String = Directory.GetCurrentDirectory()
        Dim data As String = NewDataFolder()
        Global.App.MainForm.UserPath = data
        Try
            test(data)
        Finally
            Directory.SetCurrentDirectory(savedDirectory)
            Global.App.MainForm.UserPath = savedPath
            Directory.Delete(data, True)
        End Try
    End Sub

    ''' <summary>Starts the main window, then runs the steps on the UI thread with a fresh Data copy as UserPath; every form is disposed after.</summary>
    Public Sub WithMainForm(ByVal steps As Action(Of Global.App.MainForm, String))
        Run(Sub()
                Dim form = Global.App.My.MyProject.Forms.MainForm
                Messages.Clear()
                Try
                    form.Show()
                    WithDataFolder(Sub(data) steps(form, data))
                Finally
                    Answer = DialogResult.No
                    For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                        f.Dispose()
                    Next
                End Try
            End Sub)
    End Sub

End Module
