Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Runtime.ExceptionServices

''' <summary>
''' Runs every test on one UI thread, as the program runs its forms: the default form instances
''' (My.Forms) belong to a thread, and the browser's posted events are pumped only on the thread
''' that made the handles. Each test starts from reset settings and new forms.
''' </summary>
Module Ui
    Private ReadOnly work As New BlockingCollection(Of Action)
    Private ReadOnly worker As Thread = StartWorker()

    Private Function StartWorker() As Thread
        Dim t As New Thread(Sub()
                                For Each job In work.GetConsumingEnumerable()
                                    job()
                                Next
                            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        Return t
    End Function

    Sub Run(body As Action)
        Dim failure As ExceptionDispatchInfo = Nothing
        Using done As New ManualResetEventSlim
            work.Add(Sub()
                         Try
                             Program.Settings.Reset()
                             Program.Forms.frmWeb = Nothing
                             Program.Forms.frmSettings = Nothing
                             Program.Forms.frmStopwatch = Nothing
                             body()
                         Catch ex As Exception
                             failure = ExceptionDispatchInfo.Capture(ex)
                         Finally
                             done.Set()
                         End Try
                     End Sub)
            done.Wait()
        End Using
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ''' <summary>Shows the main window, as the program does at start.</summary>
    Function ShowMain() As frmWeb
        Dim web = Program.Forms.frmWeb
        web.Show()
        Pump()
        Return web
    End Function

    ''' <summary>Opens the settings window with the main window's settings button.</summary>
    Function OpenSettings() As frmSettings
        ShowMain().btnSettings.PerformClick()
        Pump()
        Return Program.Forms.frmSettings
    End Function

    ''' <summary>Handles the messages posted so far, such as the browser's page arrivals.</summary>
    Sub Pump(Optional milliseconds As Integer = 200)
        Dim until = DateTime.Now.AddMilliseconds(milliseconds)
        Do
            Application.DoEvents()
            Thread.Sleep(10)
        Loop While DateTime.Now < until
    End Sub

    ''' <summary>Calls a protected or private member, as a click, a key or the program's exit does.</summary>
    Function CallProtected(target As Object, name As String, ParamArray args() As Object) As Object
        Return target.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, args)
    End Function

    ''' <summary>Presses Enter in a box that has the focus, as a user who typed there does.</summary>
    Sub PressEnter(box As TextBox)
        box.Focus()
        CallProtected(box.FindForm(), "ProcessDialogKey", Keys.Enter)
        Pump()
    End Sub

    ''' <summary>Clicks a button that shows a message box, closes the box, and returns its title.</summary>
    Function ClickAndCloseMessage(button As Button) As String
        Dim title As String = Nothing
        Using closer As New System.Windows.Forms.Timer With {.Interval = 100}
            AddHandler closer.Tick, Sub()
                                        Dim box = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Modal)
                                        If box IsNot Nothing Then
                                            title = box.Text
                                            box.Close()
                                        End If
                                    End Sub
            closer.Start()
            button.PerformClick()
        End Using
        Return title
    End Function
End Module
