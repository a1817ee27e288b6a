' Handles application lifetime events for a single-instance app that drives the VR form. At first
' start it fixes the culture, logs the arguments and applies flags to the form. These flags are
' terminate, testmode and -list: with a file. Later launches pass their arguments to the running
' instance, where only the first argument picks the action. Unhandled exceptions are only logged.
Namespace My

    Partial Friend Class MyApplication

        Private Sub MyApplication_Startup(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            ' Makes culture-dependent formatting and parsing, such as the CInt calls below, behave
            ' the same on every machine for this thread.
            System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-US")
            My.Forms.VR.Log("********** Application started with argument: " & String.Join(" ", e.CommandLine.ToArray()) & " **********")
            If e.CommandLine.Count > 0 Then
                Dim sListFile As String
                For i As Integer = 0 To e.CommandLine.Count - 1
                    Dim sArg As String = e.CommandLine(i).ToLower()
                    If sArg = "terminate" Then
                        ' Cancels startup, but the loop keeps going and later arguments are still
                        ' applied.
                        e.Cancel = True
                    ElseIf sArg = "testmode" Then
                        My.Forms.VR.bTestModeEnabled = True
                    ElseIf e.CommandLine(i) Like "-list:*" Then
                        ' Removes every "-list:" and quote character, so -list:"cmds.txt" becomes
                        ' cmds.txt. A later -list: argument overrides an earlier one, and a file
                        ' that does not exist leaves the previous value unchanged.
                        sListFile = e.CommandLine(i).Replace("-list:", "").Replace("""", "")
                        If My.Computer.FileSystem.FileExists(sListFile) Then
                            My.Forms.VR.sCommandsListFile = sListFile
                        End If
                    End If
                Next
            End If
        End Sub

        Private Sub MyApplication_StartupNextInstance(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.StartupNextInstanceEventArgs) Handles Me.StartupNextInstance
            Try
                ' Forwarded commands run without raising the window unless an exception occurs.
                e.BringToForeground = False
                If e.CommandLine.Count > 0 Then
                    My.Forms.VR.Log("Received command line argument: " & e.CommandLine(0).ToLower())
                    Dim sArg As String = e.CommandLine(0).ToLower()
                    If sArg = "terminate" Then
                        My.Forms.VR.Close()
                        ' The closed form is disposed; anything below would make My.Forms open a new one.
                        Exit Sub
                    ElseIf sArg = "reload" Then
                        My.Forms.VR.ReInitializeCommands()
                    ElseIf sArg = "pitstrategy" Then
                        ' Requires four more arguments, and the first three must convert to
                        ' integers. A missing or non-numeric argument throws and ends in the Catch
                        ' below.
                        My.Forms.VR.SetFuelStrategyParameters(CInt(e.CommandLine(1)), CInt(e.CommandLine(2)), CInt(e.CommandLine(3)), e.CommandLine(4))
                    ElseIf sArg = "say" Then
                        ' Needs a second argument holding the text.
                        My.Forms.VR.OutputMessageFromSC(e.CommandLine(1))
                    ElseIf sArg = "-endcomm" Then
                        If My.Forms.VR.grCommands IsNot Nothing Then
                            My.Forms.VR.grCommands.Enabled = False
                        End If
                    Else
                        My.Forms.VR.lblDebugingMessage.Text = "Unrecognized application parameter." & vbCrLf & "Correct Parameters are:" & vbCrLf & "    terminate" & vbCrLf & "    reload"
                    End If
                    ' Runs for every first argument but terminate, including unrecognized ones.
                    My.Forms.VR.DoUpdateDebuggingMessage("Last command line received is: " & e.CommandLine(0).ToLower())
                End If
            Catch ex As Exception
                ' After logging, makes the form visible and asks the framework to bring it to the
                ' foreground.
                My.Forms.VR.Log(ex.Message)
                My.Forms.VR.Visible = True
                e.BringToForeground = True
            End Try
        End Sub

        Private Sub MyApplication_UnhandledException(ByVal sender As Object, ByVal e As Microsoft.VisualBasic.ApplicationServices.UnhandledExceptionEventArgs) Handles Me.UnhandledException
            ' Only logs the message and leaves e.ExitApplication unchanged.
            My.Forms.VR.Log(e.Exception.Message)
        End Sub

    End Class

End Namespace
