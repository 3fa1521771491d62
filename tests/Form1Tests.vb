<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class Form1Tests

    ''' <summary>
    ''' Written by the timer's tick and read by the asserts; xUnit makes a new class instance per
    ''' test, so it starts as Nothing in each test.
    ''' </summary>
    Private caption As String

    ' Answers the next modal box and notes its caption: the box's own loop runs this Timer.
    Private Function AnswerNextBox(result As DialogResult) As Timer
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               For Each f As Form In System.Windows.Forms.Application.OpenForms
                                   ' Stops the timer before anything else, so only the first open
                                   ' form that isn't Form1 gets its caption noted and its
                                   ' DialogResult set.
                                   If TypeOf f IsNot Global.Application.Form1 Then t.Stop() : caption = f.Text : f.DialogResult = result : Return
                               Next
                           End Sub
        t.Start()
        Return t
    End Function

    <Fact>
    Public Sub EncodeGivesBase64OfUtf16Text()
        Dim form As New Global.Application.Form1()
        form.Show()
        form.Controls("TextBox1").Text = "ab"
        CType(form.Controls("Button1"), Button).PerformClick()
        ' "ab" as UTF-16LE is bytes 61 00 62 00, and Base64 of those four bytes is "YQBiAA==".
        Assert.Equal("YQBiAA==", form.Controls("TextBox2").Text)
    End Sub

    <Fact>
    Public Sub DecodeGivesTextAndShowsErrorOnBadInput()
        Dim form As New Global.Application.Form1()
        form.Show()
        form.Controls("TextBox2").Text = "YQBiAA=="
        CType(form.Controls("Button2"), Button).PerformClick()
        Assert.Equal("ab", form.Controls("TextBox1").Text)

        form.Controls("TextBox2").Text = "not base64!"
        ' Disposing the timer after the click returns stops it, even if no box appeared.
        Using AnswerNextBox(DialogResult.OK)
            CType(form.Controls("Button2"), Button).PerformClick()
        End Using
        Assert.Equal("错误", caption)
        ' A failed decode leaves TextBox1 holding the previous "ab".
        Assert.Equal("ab", form.Controls("TextBox1").Text)
    End Sub

    <Fact>
    Public Sub AnsweringNoToCloseKeepsWindowOpen()
        Dim form As New Global.Application.Form1()
        form.Show()
        Using AnswerNextBox(DialogResult.No)
            form.Close()
        End Using
        Assert.Equal("关闭", caption)
        Assert.True(form.Visible)
    End Sub

    <Fact>
    Public Sub LoadSetsIconFromResources()
        Dim form As New Global.Application.Form1()
        ' The icon is captured before Show because the Load event only fires on the first Show.
        Dim defaultIcon = form.Icon
        form.Show()
        Assert.NotSame(defaultIcon, form.Icon)
    End Sub
End Class
