''' <summary>
''' The control on its own, as another program would use it.
''' </summary>
Public Class LightMenuStripTests

    <Fact>
    Public Sub NewStripPaintsFromBackColorTopLeftToWhiteBottomRight()
        Using strip As New LightMenuStrip.LightMenuStrip With {.BackColor = Color.Navy, .Size = New Size(200, 40)}
            Dim bmp = Painted(strip)
            AssertNear(Color.Navy, bmp.GetPixel(0, 0))
            AssertNear(Color.White, bmp.GetPixel(strip.Width - 1, strip.Height - 1))
        End Using
    End Sub

    <Fact>
    Public Sub RepaintsWhenWhatItPaintsChanges()
        ' Each property that the paint reads, BackColor in both the gradient and the solid fill.
        Using host As New Form, strip As New LightMenuStrip.LightMenuStrip
            host.Controls.Add(strip)
            host.Show()
            Dim repaints = 0
            AddHandler strip.Invalidated, Sub() repaints += 1
            For Each change As Action In {Sub() strip.BackColor = Color.Navy,
                                          Sub() strip.BackColor2 = Color.Gold,
                                          Sub() strip.GradientDirection = LinearGradientMode.Horizontal,
                                          Sub() strip.GradientUse = False,
                                          Sub() strip.BackColor = Color.Red}
                Dim before = repaints
                change()
                Assert.True(repaints > before)
            Next
        End Using
    End Sub
End Class
