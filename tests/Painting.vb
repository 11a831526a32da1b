<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Reads what a control paints, as DrawToBitmap renders it.
''' </summary>
Friend Module Painting

    Function Painted(ByVal control As Control) As Bitmap
        Dim bmp As New Bitmap(control.Width, control.Height)
        control.DrawToBitmap(bmp, New Rectangle(0, 0, control.Width, control.Height))
        Return bmp
    End Function

    Sub AssertNear(ByVal expected As Color, ByVal actual As Color)
        Dim distance = Math.Abs(CInt(expected.R) - actual.R) + Math.Abs(CInt(expected.G) - actual.G) + Math.Abs(CInt(expected.B) - actual.B)
        Assert.True(distance < 30, actual.ToString() & " is not near " & expected.ToString())
    End Sub

    ''' <summary>1 when the first pixel is the lighter (nearer White than ForestGreen), -1 when the second is, 0 when they match.</summary>
    Function Trend(ByVal first As Color, ByVal second As Color) As Integer
        Dim difference = CInt(first.R) - second.R
        Return If(Math.Abs(difference) < 20, 0, Math.Sign(difference))
    End Function
End Module
