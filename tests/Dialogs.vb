Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the real form as a user would: a click runs its handler, while a timer on the same
''' thread answers every modal window the handler opens and keeps what it showed.
''' </summary>
Public Module Dialogs

    ''' <summary>Shows a new Main as the program does, with the settings it was given.</summary>
    Public Function ShowMain() As GTW_MTCP_Modbus.Main
        Dim form As New GTW_MTCP_Modbus.Main()
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>
    ''' Runs action and returns the text of each message box it raised, answered with answerWith. An
    ''' About dialog is closed with its own button, and its title is returned.
    ''' </summary>
    Public Function Answer(action As Action, Optional answerWith As DialogResult = DialogResult.OK) As List(Of String)
        Dim shown As New List(Of String)
        Dim clock As New Timer With {.Interval = 50}
        AddHandler clock.Tick,
            Sub()
                For Each open As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form)())
                    If open.GetType().Name = "MessageBoxForm" AndAlso open.Visible Then
                        shown.Add(CStr(open.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(open)))
                        open.DialogResult = answerWith
                    ElseIf TypeOf open Is GTW_MTCP_Modbus.About AndAlso open.Visible Then
                        shown.Add(open.Text)
                        DirectCast(open, GTW_MTCP_Modbus.About).btnOK.PerformClick()
                    End If
                Next
            End Sub
        clock.Start()
        Try
            action()
        Finally
            clock.Dispose()
        End Try
        Return shown
    End Function

    ''' <summary>Raises a control's own event, as leaving a box or typing a key does.</summary>
    Public Sub Raise(target As Control, eventMethod As String, args As EventArgs)
        target.GetType().GetMethod(eventMethod, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {args.GetType()}, Nothing).Invoke(target, {args})
    End Sub

End Module
