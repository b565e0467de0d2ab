Imports System.Windows.Forms
Imports Xunit

Public Class StartTests

    <Fact>
    Sub StartShowsWelcomeBoxThenForm1DefaultInstanceInEnglishIntelMode()
        ' The timer writes these from inside the running message loop, and the asserts read them
        ' only after Run returns.
        Dim isDefaultInstance As Boolean, label As String = Nothing, intelMode As Boolean
        CloseWindows()
        CloseNextBox()
        ' Every 200 ms the tick checks whether CloseNextBox has already closed the welcome box,
        ' and only then inspects the main window.
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick,
            Sub()
                If LastBox Is Nothing Then Return
                t.Stop()
                Dim shown = Application.OpenForms.OfType(Of WindowsApplication1.Form1)().Single()
                isDefaultInstance = shown Is WindowsApplication1.My.MyProject.Forms.Form1
                label = shown.Label1.Text
                intelMode = shown.optIntel.Checked AndAlso shown.Takt.Enabled AndAlso Not shown.txtAMDTakt.Enabled
                ' Closing the main window lets Application.Run return, so the asserts below can
                ' run.
                shown.Close()
            End Sub
        t.Start()

        ' CloseWindows above cleared the default Form1, so Run starts from a fresh instance.
        WindowsApplication1.My.MyProject.Application.Run(New String() {})

        Assert.Contains("CPUCalc is under construction", LastBox)
        Assert.True(isDefaultInstance)
        Assert.Equal("Clock", label)
        Assert.True(intelMode)
    End Sub

End Class
