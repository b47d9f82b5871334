
''' <summary>
''' Checks that RichTextBoxCtrl.Print splits text into pages. The test fills the control with a bold
''' heading and twelve long lines. It then prints into a 200 by 160 bitmap with a 20-pixel margin
''' rectangle, and each returned index becomes the start of the next page. Every page must advance,
''' put ink inside the margins and leave the bottom and right strips white.
''' </summary>
Public Class RichTextBoxCtrlTests

    ''' <summary>
    ''' True when a pixel of the rectangle is not white.
    ''' </summary>
    Private Shared Function Inked(ByVal bitmap As Bitmap, ByVal area As Rectangle) As Boolean
        ' Right and Bottom are exclusive, so the loops stop one pixel short of them.
        For x = area.Left To area.Right - 1
            For y = area.Top To area.Bottom - 1
                If bitmap.GetPixel(x, y).ToArgb() <> Color.White.ToArgb() Then Return True
            Next
        Next
        Return False
    End Function

    <Fact>
    Public Sub PrintFillsPagesWithinTheMarginsUntilTheEnd()
        Dim margins As New Rectangle(20, 20, 160, 120)
        Using box As New RichTextBoxCtrl, bitmap As New Bitmap(200, 160), g = Graphics.FromImage(bitmap)
            box.SelectionFont = New Font(box.Font, FontStyle.Bold)
            box.AppendText("Events For  1/2/2030" & vbLf & vbLf)
            box.SelectionFont = New Font(box.Font, FontStyle.Regular)
            For i = 1 To 12
                box.AppendText("Event " & i & " rings at half past eight in the morning, every day" & vbLf)
            Next

            Dim index = 0
            Dim pages = 0
            While index < box.TextLength
                g.Clear(Color.White)
                ' The loop ends only because the returned index is always greater than the start
                ' index.
                Dim nextIndex = box.Print(index, box.TextLength, New PrintPageEventArgs(g, margins, New Rectangle(0, 0, 200, 160), New PageSettings))
                Assert.True(nextIndex > index)
                Assert.True(Inked(bitmap, margins))
                ' This strip runs from margins.Bottom (140) down to 160.
                Assert.False(Inked(bitmap, New Rectangle(0, margins.Bottom, 200, 160 - margins.Bottom)))
                Assert.False(Inked(bitmap, New Rectangle(margins.Right, 0, 200 - margins.Right, 160)))
                index = nextIndex
                pages += 1
            End While

            Assert.Equal(box.TextLength, index)
            Assert.True(pages > 3)
        End Using
    End Sub

End Class
