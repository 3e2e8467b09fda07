<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program's own forms as a user would: the main window and the pages it hosts.
''' </summary>
Module Ui
    ''' <summary>
    ''' Form1's load checks for updates when auto_update is on; the tests that want it turn it on.
    ''' </summary>
    Sub New()
        Global.LandaTor.My.MySettings.Default.auto_update = "False"
    End Sub

    ''' <summary>
    ''' Lets the next Pages() open a new main window, as a new start would, with no update check.
    ''' </summary>
    Sub NewStart()
        Global.LandaTor.My.MySettings.Default.auto_update = "False"
        Global.LandaTor.My.MyProject.Forms.Form1 = Nothing
    End Sub

    Function Pages() As Global.LandaTor.My.MyProject.MyForms
        Pages = Global.LandaTor.My.MyProject.Forms
        Pages.Form1.Show()
        Application.DoEvents()
    End Function

    ''' <summary>
    ''' The program's Application.ProductVersion; the test host's differs.
    ''' </summary>
    Friend ReadOnly ProductVersion As String = GetType(Global.LandaTor.Form1).Assembly.GetCustomAttribute(Of AssemblyInformationalVersionAttribute)().InformationalVersion

    Sub Click(ByVal target As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Runs action and returns the text of the message box that it opened, after closing that box;
    ''' Nothing when no box opened.
    ''' </summary>
    Function BoxText(ByVal action As Action) As String
        Dim text As String = Nothing
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick,
                Sub()
                    For Each box As Form In Application.OpenForms
                        If box.GetType().Name = "MessageBoxForm" Then
                            text = CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
                            box.Close()
                            Exit For
                        End If
                    Next
                End Sub
            timer.Start()
            action()
        End Using
        Return text
    End Function
End Module
