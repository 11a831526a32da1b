''' <summary>
''' Uses Form1 as a person would and reads the result from the strip's properties and pixels.
''' </summary>
Public Class Form1Tests
    Implements IDisposable

    Private ReadOnly Form As New LightMenuStrip_Test.Form1

    Public Sub New()
        Form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Close()
    End Sub

    Private Function Find(Of T As Control)(ByVal name As String) As T
        Return CType(Form.Controls.Find(name, True)(0), T)
    End Function

    Private ReadOnly Property Strip As LightMenuStrip.LightMenuStrip
        Get
            Return Find(Of LightMenuStrip.LightMenuStrip)("LightMenuStrip1")
        End Get
    End Property

    <Fact>
    Public Sub ProgramOpensForm1()
        Dim opened As String = Nothing
        WhileOpen(Sub() GetType(LightMenuStrip_Test.Form1).Assembly.EntryPoint.Invoke(Nothing, {New String() {}}),
                  Sub(window)
                      opened = window.Text
                      window.Close()
                  End Sub)
        Assert.Equal("LightMenuStrip 1.0 Test", opened)
    End Sub

    <Fact>
    Public Sub StartShowsTheStripAndControlsThatMatchIt()
        Assert.True(Find(Of CheckBox)("chkGradientUse").Checked)
        Assert.Equal(Color.White, Find(Of Button)("BtnBackColor").BackColor)
        Assert.Equal(Color.ForestGreen, Find(Of Button)("BtnBackColor2").BackColor)
        Assert.True(Find(Of RadioButton)("RdVertical").Checked)

        Dim bmp = Painted(Strip), x = Strip.Width - 2
        AssertNear(Color.White, bmp.GetPixel(x, 0))
        AssertNear(Color.ForestGreen, bmp.GetPixel(x, Strip.Height - 1))

        Dim file = CType(Strip.Items(0), ToolStripMenuItem)
        Assert.Equal("Αρχείο", file.Text)
        Assert.Equal({"MenuItem 1", "MenuItem 2"}, file.DropDownItems.Cast(Of ToolStripItem).Select(Function(i) i.Text))
    End Sub

    <Fact>
    Public Sub GradientUseCheckBoxTurnsTheGradientOffAndBackOn()
        Dim check = Find(Of CheckBox)("chkGradientUse"), x = Strip.Width - 2, bottom = Strip.Height - 1

        check.Checked = False
        Assert.False(Strip.GradientUse)
        AssertNear(Color.White, Painted(Strip).GetPixel(x, bottom))

        check.Checked = True
        Assert.True(Strip.GradientUse)
        AssertNear(Color.ForestGreen, Painted(Strip).GetPixel(x, bottom))
    End Sub

    <Fact>
    Public Sub DirectionRadioButtonsTurnTheGradient()
        ' Across compares a pixel left of the middle row with one at its right end, Down the top
        ' and bottom of the middle column; the gradient runs from White towards ForestGreen.
        For Each c In {(Radio:="RdHorizontal", Mode:=LinearGradientMode.Horizontal, Across:=1, Down:=0),
                       (Radio:="RdForwardDiagonal", Mode:=LinearGradientMode.ForwardDiagonal, Across:=1, Down:=1),
                       (Radio:="RdBackwardDiagonal", Mode:=LinearGradientMode.BackwardDiagonal, Across:=-1, Down:=1),
                       (Radio:="RdVertical", Mode:=LinearGradientMode.Vertical, Across:=0, Down:=1)}
            Find(Of RadioButton)(c.Radio).PerformClick()
            Assert.Equal(c.Mode, Strip.GradientDirection)

            Dim bmp = Painted(Strip), w = Strip.Width, h = Strip.Height
            Assert.Equal(c.Across, Trend(bmp.GetPixel(w \ 5, h \ 2), bmp.GetPixel(w - 2, h \ 2)))
            Assert.Equal(c.Down, Trend(bmp.GetPixel(w \ 2, 0), bmp.GetPixel(w \ 2, h - 1)))
        Next
    End Sub

    <Fact>
    Public Sub ColourButtonsOpenTheDialogOnTheirColourAndOnlyOkAppliesIt()
        Dim back = Find(Of Button)("BtnBackColor"), back2 = Find(Of Button)("BtnBackColor2")
        Dim picked = Color.FromArgb(100, 255, 255).ToArgb(), picked2 = Color.FromArgb(100, 139, 34).ToArgb()

        Assert.Equal("255", TypeRedAndAnswer(back, "Cancel"))
        Assert.Equal(Color.White, Strip.BackColor)
        Assert.Equal(Color.White, back.BackColor)

        Assert.Equal("255", TypeRedAndAnswer(back, "OK"))
        Assert.Equal(picked, Strip.BackColor.ToArgb())
        Assert.Equal(picked, back.BackColor.ToArgb())
        Assert.Equal(Color.ForestGreen, Strip.BackColor2)

        Assert.Equal("34", TypeRedAndAnswer(back2, "OK"))
        Assert.Equal(picked2, Strip.BackColor2.ToArgb())
        Assert.Equal(picked2, back2.BackColor.ToArgb())
        Assert.Equal(picked, Strip.BackColor.ToArgb())
    End Sub

    ''' <summary>
    ''' Clicks the button; once its modal colour dialog is open, types 100 in the dialog's Red
    ''' field and presses the dialog's button named answer. Returns the Red field as it opened.
    ''' </summary>
    Private Function TypeRedAndAnswer(ByVal button As Button, ByVal answer As String) As String
        Dim opened As String = Nothing
        WhileOpen(AddressOf button.PerformClick,
                  Sub(dialog)
                      Dim label = dialog.Controls.OfType(Of Label)().First(Function(l) l.Text = "Red:")
                      Dim field = dialog.Controls.OfType(Of TextBox)().First(Function(b) b.Left > label.Left AndAlso b.Top <= label.Top AndAlso b.Bottom > label.Top)
                      opened = field.Text
                      ' The dialog reads the field only after a key press in it, as when typed.
                      GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(field, {New KeyPressEventArgs("1"c)})
                      field.Text = "100"
                      dialog.Controls.OfType(Of Button)().First(Function(b) b.Text = answer).PerformClick()
                  End Sub)
        Return opened
    End Function

    ''' <summary>
    ''' Runs open, which blocks in a modal loop, and from a timer hands the first window other than
    ''' this test's form that it opens to use, once.
    ''' </summary>
    Private Sub WhileOpen(ByVal open As Action, ByVal use As Action(Of Form))
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick,
                Sub()
                    For Each window In Application.OpenForms.OfType(Of Form)().Where(Function(f) f IsNot Form).ToList()
                        timer.Stop()
                        use(window)
                    Next
                End Sub
            timer.Start()
            open()
        End Using
    End Sub
End Class
