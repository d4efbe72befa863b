<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs each test as the program runs it: on a thread of its own, so that the default instances
''' (My.Forms) start new, with the settings file in the working folder and the stand-in's log fresh.
''' </summary>
Module UI
    Public Const SettingsFile As String = "C:\iST.db"
    Public ReadOnly ShutdownLog As String = Path.GetFullPath("shutdown.log")

    Sub Run(ByVal test As Action, Optional ByVal settingsLines As String() = Nothing)
        File.Delete(SettingsFile)
        If settingsLines IsNot Nothing Then File.WriteAllLines(SettingsFile, settingsLines)
        File.Delete(ShutdownLog)
        Environment.SetEnvironmentVariable("SHUTDOWN_LOG", ShutdownLog)
        Dim failure As Exception = Nothing
        Dim thread As New Thread(New ThreadStart(
            Sub()
                Try
                    test()
                Catch ex As Exception
                    failure = ex
                Finally
                    For Each form In Application.OpenForms.Cast(Of Form)().ToList()
                        form.Dispose()
                    Next
                End Try
            End Sub))
        thread.SetApartmentState(ApartmentState.STA)
        thread.Start()
        thread.Join()
        If failure IsNot Nothing Then Throw New Exception(failure.ToString())
    End Sub

    ''' <summary>The main window, shown as My.Application shows it.</summary>
    Function ShowMain() As WindowsApplication.main
        MyProject.Forms.main.Show()
        Application.DoEvents()
        Return MyProject.Forms.main
    End Function

    ''' <summary>A click, as the mouse gives it, on a control of the main window.</summary>
    Sub Click(ByVal name As String)
        Dim control = MyProject.Forms.main.Controls.Find(name, True)(0)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(control, {EventArgs.Empty})
    End Sub

    Function WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 10) As Boolean
        Dim giveUp = Date.Now.AddSeconds(seconds)
        While Not condition() AndAlso Date.Now < giveUp
            Application.DoEvents()
            Thread.Sleep(5)
        End While
        Return condition()
    End Function

    ''' <summary>Starts the countdown at 00:01:00, its timer sped up, and waits until it stops.</summary>
    Sub RunToZero(ByVal main As WindowsApplication.main)
        main.ComboBox1.SelectedItem = "01"
        main.Timer3.Interval = 1
        main.cmdStart.PerformClick()
        Assert.True(WaitFor(Function() Not main.Timer3.Enabled))
    End Sub

    ''' <summary>The calls the stand-in logged, once the first has come.</summary>
    Function Logged() As String()
        WaitFor(Function() File.Exists(ShutdownLog) AndAlso File.ReadAllLines(ShutdownLog).Length > 0, 5)
        Return If(File.Exists(ShutdownLog), File.ReadAllLines(ShutdownLog), New String() {})
    End Function

    ''' <summary>The countdown as the window shows it, hh:mm:ss.</summary>
    Function Display(ByVal main As WindowsApplication.main) As String
        Return main.lbHr.Text & ":" & main.lbMin.Text & ":" & main.lbSec.Text
    End Function
End Module
