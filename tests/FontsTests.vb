''' <summary>
''' The font settings of the run (src/data/fonts.conf, through FONTCONFIG_FILE).
''' </summary>
Public Class FontsTests

    ' The 45 x 18 ヘルプ buttons of the forms use MS UI Gothic 8pt; their caption must be drawn.
    <Fact>
    Public Sub The_caption_of_an_8pt_help_button_is_drawn()
        ' A failed assertion on the worker thread would not reach the test runner. The exception
        ' is stored in err and rethrown after Join.
        Dim err As Exception = Nothing
        Dim t As New System.Threading.Thread(Sub()
                                                 Try
                                                     Using f As New Form With {.Width = 200, .Height = 100}
                                                         Dim b As New Button With {.Text = "ヘルプ", .Size = New Size(45, 18), .Location = New Point(0, 0),
                                                                                   .Font = New Font("MS UI Gothic", 8.0!, FontStyle.Regular, GraphicsUnit.Point, CType(128, Byte))}
                                                         f.Controls.Add(b)
                                                         f.Show()
                                                         ' DoEvents lets the shown form process its pending
                                                         ' messages before the button is drawn to the bitmap.
                                                         Application.DoEvents()
                                                         Using bmp As New Bitmap(b.Width, b.Height)
                                                             b.DrawToBitmap(bmp, New Rectangle(Point.Empty, b.Size))
                                                             Dim n As Integer = 0
                                                             ' A 3-pixel margin skips the button border, so only
                                                             ' the caption area is scanned.
                                                             For x As Integer = 3 To b.Width - 4
                                                                 For y As Integer = 3 To b.Height - 4
                                                                     Dim c As Color = bmp.GetPixel(x, y)
                                                                     ' The pixel counts as dark when R + G + B is below
                                                                     ' 250. CInt widens R first, so the sum is an Integer
                                                                     ' and cannot overflow a Byte.
                                                                     If CInt(c.R) + c.G + c.B < 250 Then n += 1
                                                                 Next
                                                             Next
                                                             Assert.True(n > 10, "caption")
                                                         End Using
                                                     End Using
                                                 Catch ex As Exception
                                                     err = ex
                                                 End Try
                                             End Sub)
        ' WinForms controls need a single-threaded apartment, so the test body runs on its own STA
        ' thread.
        t.SetApartmentState(System.Threading.ApartmentState.STA)
        t.Start()
        t.Join()
        If err IsNot Nothing Then Throw New Exception(err.Message, err)
    End Sub

End Class
