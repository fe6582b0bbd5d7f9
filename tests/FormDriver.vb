<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Drives the program's forms the way a user does, through their own event wiring.</summary>
Friend Module FormDriver
    Private Const Members As BindingFlags = BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance

    ''' <summary>Creates the main form as the program's start does and shows it, so that its Load runs.</summary>
    Function OpenMainForm() As Mohrs_Circle
        Dim app = Global.Mohrs_Circle_3_5.My.MyProject.Application
        app.GetType().GetMethod("OnCreateMainForm", Members).Invoke(app, Nothing)
        Dim form = CType(app.GetType().GetProperty("MainForm", Members).GetValue(app), Mohrs_Circle)
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>Types the text into the box and presses Enter there.</summary>
    Sub TypeAndEnter(ByVal box As TextBox, ByVal text As String)
        box.Focus()
        box.Text = text
        GetType(Control).GetMethod("OnKeyPress", Members).Invoke(box, {New KeyPressEventArgs(ControlChars.Cr)})
    End Sub

    ''' <summary>Types the text into the box and moves the focus on, which raises its Leave.</summary>
    Sub TypeAndLeave(ByVal box As TextBox, ByVal text As String, ByVal nextBox As Control)
        box.Focus()
        box.Text = text
        nextBox.Focus()
    End Sub

    Sub EnterTensor(ByVal form As Mohrs_Circle, ByVal x As String, ByVal y As String, ByVal xy As String)
        TypeAndEnter(form.sig_x, x)
        TypeAndEnter(form.sig_y, y)
        TypeAndEnter(form.sig_xy, xy)
    End Sub

    ''' <summary>Runs the action and returns the text of the message box that it shows, closing it;
    ''' Nothing when it shows none. Mono's message box keeps its text in the field msgbox_text.</summary>
    Function MessageOf(ByVal action As Action) As String
        Dim message As String = Nothing
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick,
                Sub()
                    For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToArray()
                        message = CStr(box.GetType().GetField("msgbox_text", Members).GetValue(box))
                        box.Close()
                    Next
                End Sub
            timer.Start()
            action()
        End Using
        Return message
    End Function

    Function OpenForm(Of T As Form)() As T
        Application.DoEvents()
        Return Application.OpenForms.OfType(Of T)().Single()
    End Function
End Module
