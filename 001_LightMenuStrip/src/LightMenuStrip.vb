Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Drawing
Imports System.Windows.Forms.Design

<AttributeUsage(AttributeTargets.All)> _
Public Class LightMenuStrip

#Region "Private fields"
    ''' <summary>
    ''' End colour of the background gradient; the fill runs from BackColor to this colour along
    ''' GradientDirection.
    ''' </summary>
    Private _BackColor2 As Color 'Χρώμα φόντου του control για Gradient
    Private _GradientUse As Boolean 'Χρήση Gradient ή όχι (true/false)
    Private _GradientDirection As System.Drawing.Drawing2D.LinearGradientMode 'Κατεύθυνση του Gradient
    Private _strAbout As String
#End Region
#Region "New"
    ''' <summary>
    ''' Defaults give a forward-diagonal gradient from the inherited BackColor to white, so a new
    ''' strip paints with a gradient until GradientUse is turned off.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.InitializeComponent()
        Me._BackColor2 = Color.White
        Me._GradientDirection = Drawing2D.LinearGradientMode.ForwardDiagonal
        Me._GradientUse = True
        Me._strAbout = "LightMenuStrip Ver 1.0 - By John Smith"

    End Sub
#End Region
#Region "BackGround Gradient"

    'BackColor2 Property
    <Browsable(True), _
    Category("Appearance"), _
    EditorBrowsable(EditorBrowsableState.Always), _
    Description("Το 2o χρώμα φόντου του control για Gradient")> _
    Public Property BackColor2() As Color
        Get
            Return Me._BackColor2
        End Get
        Set(ByVal Value As Color)
            ' Equal values are ignored to avoid needless repaints, and only a gradient fill uses
            ' this colour, so a solid strip is not refreshed.
            If Not Value.Equals(Me._BackColor2) Then
                Me._BackColor2 = Value
                If Me.GradientUse() Then Me.Refresh()
            End If
        End Set
    End Property


    'GradientUse Property
    <Browsable(True), _
    Category("Appearance"), _
    EditorBrowsable(EditorBrowsableState.Always), _
    Description("Να χρησιμοποιηθεί χρώμα Gradient;")> _
    Public Property GradientUse() As Boolean
        Get
            Return Me._GradientUse
        End Get
        Set(ByVal Value As Boolean)
            ' Switching between gradient and solid fill always repaints, because OnPaintBackground
            ' picks its brush from this flag.
            If Not Me._GradientUse = Value Then
                Me._GradientUse = Value
                Me.Refresh()
            End If
        End Set
    End Property


    'GradientDirection Property
    <Browsable(True), _
    Category("Appearance"), _
    EditorBrowsable(EditorBrowsableState.Always), _
    Description("H κατεύθυνση του Gradient")> _
    Public Property GradientDirection() As Drawing2D.LinearGradientMode
        Get
            Return Me._GradientDirection
        End Get
        Set(ByVal Value As Drawing2D.LinearGradientMode)
            ' Repaints even when GradientUse is False, although the solid fill ignores the
            ' direction.
            If Not Me._GradientDirection = Value Then
                Me._GradientDirection = Value
                Me.Refresh()
            End If
        End Set
    End Property
    'About Property
    <Browsable(True), _
    Category("Appearance"), _
    EditorBrowsable(EditorBrowsableState.Always), _
    Description("Περί")> _
    Public ReadOnly Property About() As String
        Get
            ' Has no setter, so the designer shows the text as read-only.
            Return Me._strAbout
        End Get
    End Property
#End Region
    ''' <summary>
    ''' Mono's ToolStrip.BackColor only stores the colour and raises no BackColorChanged, so the
    ''' strip repaints here as well.
    ''' </summary>
    Public Shadows Property BackColor() As Color
        Get
            Return MyBase.BackColor
        End Get
        Set(ByVal Value As Color)
            ' Same-colour assignments are skipped; a new colour is stored in the base control and
            ' the strip is repainted at once.
            If Not Value.Equals(MyBase.BackColor) Then
                MyBase.BackColor = Value
                Me.Refresh()
            End If
        End Set
    End Property

    ''' <summary>
    ''' Repaints for BackColorChanged raised by the base control, covering changes that do not go
    ''' through the shadowing setter above.
    ''' </summary>
    Private Sub LightMenuStrip_BackColorChanged(sender As Object, e As System.EventArgs) Handles Me.BackColorChanged
        Me.Refresh()
    End Sub


    ''' <summary>
    ''' Repaints on resize because the gradient rectangle is built from the current Width and
    ''' Height; without this, the gradient would keep the old size.
    ''' </summary>
    Private Sub LightMenuStrip_Resize(sender As Object, e As System.EventArgs) Handles Me.Resize
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' The base background is painted first, then fully covered by this fill.
    ''' </summary>
    Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)
        MyBase.OnPaintBackground(e)
        Dim linGrBrush As Drawing2D.LinearGradientBrush
        Dim solidBrush As SolidBrush
        ' Spans the whole control, so a 200 by 24 strip gets one gradient stretched across all 200
        ' by 24 pixels.
        Dim rect As Rectangle = New System.Drawing.Rectangle(0, 0, Me.Width, Me.Height)

        ' Only one brush is created, and the same flag is tested again below so that only the
        ' brush that exists is used and disposed.
        If Me._GradientUse Then
            linGrBrush = New Drawing2D.LinearGradientBrush(rect, Me.BackColor, Me._BackColor2, Me._GradientDirection)
        Else
            solidBrush = New SolidBrush(Me.BackColor)
        End If

        With e.Graphics
            If Me._GradientUse Then
                .FillRectangle(linGrBrush, rect)
                ' Each paint creates a new brush, so it is disposed right after the fill.
                linGrBrush.Dispose()
            Else
                .FillRectangle(solidBrush, rect)
                solidBrush.Dispose()
            End If

        End With
    End Sub
End Class
