Imports System.Reflection

''' <summary>
''' Drives the program's forms as a user does, all from the test thread: Windows Forms under Mono
''' wants one thread and runs the tests one after another.
''' </summary>
Module FormDriver

    ''' <summary>
    ''' Clicks a control that has no PerformClick (a picture or a label) through its Click event.
    ''' </summary>
    Sub Click(ByVal ctl As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(ctl, New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' The open form of type T that opened last, or Nothing.
    ''' </summary>
    Function Newest(Of T As Form)() As T
        Dim found As T = Nothing
        For Each f As Form In Application.OpenForms
            If TypeOf f Is T Then found = f
        Next
        Return found
    End Function

    ''' <summary>
    ''' Runs action; a Forms timer closes each message box it raises and keeps its text.
    ''' </summary>
    Function MessagesOf(ByVal action As Action) As List(Of String)
        Dim texts As New List(Of String)
        Dim tmr As New Timer With {.Interval = 50}
        AddHandler tmr.Tick, Sub()
                                 For Each f As Form In Application.OpenForms
                                     If f.GetType().Name = "MessageBoxForm" Then
                                         texts.Add(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
                                         f.Close()
                                         Exit For
                                     End If
                                 Next
                             End Sub
        tmr.Start()
        Try
            action()
        Finally
            tmr.Dispose()
        End Try
        Return texts
    End Function

End Module
