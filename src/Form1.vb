''' <summary>
''' Converts text to and from Base64 through UTF-16 (Encoding.Unicode) bytes: Button1 encodes
''' TextBox1 into TextBox2, and Button2 decodes TextBox2 back into TextBox1. When a conversion
''' fails, the handler shows the exception and starts a thread running DrawRedBox on the text box
''' that held the input, which frames it in red with a warning for two seconds. Closing the form
''' asks for confirmation first.
''' </summary>
Public Class Form1

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim inputstr As String = TextBox1.Text
        Dim tempbyt As Byte() = Nothing
        Dim base64str As String = Nothing
        Try
            ' UTF-16 little-endian gives two bytes per character, so "A" becomes 41 00 and encodes
            ' as "QQA=".
            tempbyt = System.Text.Encoding.Unicode.GetBytes(inputstr) '将文本转为字节型数组
            base64str = Convert.ToBase64String(tempbyt) '编码
            TextBox2.Text = base64str
        Catch ex As Exception
            MessageBox.Show("处理过程中发生错误：" & vbCrLf & ex.ToString, "错误", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Dim thr As New Threading.Thread(AddressOf DrawRedBox)
            thr.Start(TextBox1)
        End Try
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim output As String = Nothing
        Dim tempbyt As Byte() = Nothing
        Dim base64str As String = TextBox2.Text
        Try
            ' Throws FormatException when the text has non-Base64 characters or its length
            ' (ignoring whitespace) isn't a multiple of four, which sends control to the Catch
            ' block.
            tempbyt = Convert.FromBase64String(base64str) '解码
            output = System.Text.Encoding.Unicode.GetString(tempbyt) '将字节型数组转为文本
            TextBox1.Text = output
        Catch ex As Exception
            MessageBox.Show("处理过程中发生错误：" & vbCrLf & ex.ToString, "错误", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Dim thr As New Threading.Thread(AddressOf DrawRedBox)
            thr.Start(TextBox2)
        End Try
    End Sub
    Private Sub DrawRedBox(Textbox As TextBox)
        Dim graph As Graphics = CreateGraphics()
        Dim penRed As New Pen(Color.Red, 3)
        ' The rectangle starts 3 pixels above and left of the text box and ends 2 pixels past its
        ' right and bottom edges, so the 3-pixel pen surrounds the box.
        graph.DrawRectangle(penRed, New Rectangle(Textbox.Location.X - 3, Textbox.Location.Y - 3, Textbox.Width + 5, Textbox.Height + 5))

        Dim testfont As New Font("微软雅黑", 9, FontStyle.Bold)
        Dim sizef As SizeF = graph.MeasureString("红色方框内的数据可能有误，导致处理失败！", testfont)
        ' The measured size is rounded to whole pixels before the text is centred horizontally, 48
        ' pixels above the form's bottom edge.
        sizef.Width = CInt(sizef.Width)
        sizef.Height = CInt(sizef.Height)
        graph.DrawString("红色方框内的数据可能有误，导致处理失败！", testfont, Brushes.Red, New Point(Me.Width / 2 - sizef.Width / 2, Me.Height - 48 - sizef.Height / 2))
        Threading.Thread.Sleep(2000)
        ' Clearing the surface with the form's background colour erases both the frame and the
        ' message.
        graph.Clear(Me.BackColor)
        Dim num As IntPtr = graph.GetHdc 'The GetHdc method of the Graphics class locks the Graphics object and returns a handle to the device context.
        graph.ReleaseHdc(num)
        penRed.Dispose()
        testfont.Dispose()
        graph.Dispose()
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Failures while setting the icon are ignored, so the form still opens.
            Me.Icon = My.Resources.Icon
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Dim sure As DialogResult = MessageBox.Show("您确定要关闭吗？", "关闭", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
        Select Case sure
            ' End stops the application at once, while Cancel = True keeps the form open.
            Case System.Windows.Forms.DialogResult.Yes
                End
            Case System.Windows.Forms.DialogResult.No
                e.Cancel = True
            Case Else
                MessageBox.Show("发生严重系统错误！程序将立即退出！", Nothing, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End
        End Select
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Process.Start("http://peldatia.example")
    End Sub
End Class
