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

End Module
