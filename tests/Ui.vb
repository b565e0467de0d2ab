Imports System.Reflection
Imports System.Windows.Forms
Imports WindowsApplication1

''' <summary>
''' Drives the program's forms as a user does, on the test's own thread (the runner runs with
''' -parallel none), where My.Forms keeps its default instances.
''' </summary>
Friend Module Ui

    ''' <summary>Text of the last message box that CloseNextBox closed.</summary>
    Public LastBox As String

    ''' <summary>
    ''' Closes the next message box once its modal loop runs, and keeps its text in LastBox.
    ''' </summary>
    Sub CloseNextBox()
        LastBox = Nothing
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick,
            Sub()
                For Each f As Form In Application.OpenForms
                    If f.GetType().Name = "MessageBoxForm" Then
                        t.Stop()
                        LastBox = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
                        f.Close()
                        Exit For
                    End If
                Next
            End Sub
        t.Start()
    End Sub

    ''' <summary>
    ''' A new main window, shown as the program shows it, with its welcome box closed.
    ''' </summary>
    Function MainWindow() As Form1
        CloseWindows()
        CloseNextBox()
        WindowsApplication1.My.MyProject.Forms.Form1.Show()
        Return WindowsApplication1.My.MyProject.Forms.Form1
    End Function

    ''' <summary>Disposes the windows that an earlier test left open.</summary>
    Sub CloseWindows()
        WindowsApplication1.My.MyProject.Forms.TDPForm = Nothing
        WindowsApplication1.My.MyProject.Forms.Form1 = Nothing
    End Sub

    ''' <summary>Types text into a box one character at a time, replacing what it held.</summary>
    Sub TypeInto(box As TextBox, text As String)
        For i = 1 To text.Length
            box.Text = text.Substring(0, i)
        Next
    End Sub

End Module
