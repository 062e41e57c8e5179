Imports System.Reflection
Imports Xunit

' The form and its message boxes live on one thread, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Friend Module Helpers

    ''' <summary>Creates the form as the program does and shows it, so that Load has run.</summary>
    Function OpenForm() As frmCPTEXReg
        ' A program's base folder ends in "/", and the form puts "HID.exe" straight after it. The
        ' folder that xunit gives the tests lacks that "/" under Mono.
        Dim setup As AppDomainSetup = CType(GetType(AppDomain).GetProperty("SetupInformationNoCopy", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(AppDomain.CurrentDomain), AppDomainSetup)
        If Not setup.ApplicationBase.EndsWith("/") Then setup.ApplicationBase &= "/"
        Dim form As New frmCPTEXReg()
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>Types each character into the box as the keyboard does, through its WM_CHAR message.</summary>
    Sub TypeInto(ByVal box As TextBox, ByVal keys As String)
        Const WM_CHAR As Integer = &H102
        Dim wndProc As MethodInfo = GetType(TextBox).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance)
        For Each key As Char In keys
            wndProc.Invoke(box, New Object() {Message.Create(box.Handle, WM_CHAR, New IntPtr(AscW(key)), IntPtr.Zero)})
        Next
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Runs the action and returns the text of each message box that it opens, in order. A timer
    ''' started before the action finds each open box, reads it and closes it.
    ''' </summary>
    Function MessagesOf(ByVal action As Action) As List(Of String)
        Dim messages As New List(Of String)
        Dim lastBox As Form = Nothing
        Dim watch As New Timer With {.Interval = 100}
        AddHandler watch.Tick, _
            Sub()
                For Each box As Form In Application.OpenForms
                    If box.GetType().Name = "MessageBoxForm" AndAlso box IsNot lastBox Then
                        lastBox = box
                        messages.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)))
                        box.Close()
                        Exit For
                    End If
                Next
            End Sub
        watch.Start()
        Try
            action()
        Finally
            watch.Dispose()
        End Try
        Return messages
    End Function

End Module
