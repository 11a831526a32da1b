' Lets the user edit LightMenuStrip1's gradient settings. On load the check box, the two colour
' buttons and the radio buttons are set from the strip's current GradientUse, BackColor,
' BackColor2 and GradientDirection. After that, each control's event writes its new value straight
' back to the strip.
Imports System.Drawing.Drawing2D

Public Class Form1

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Setting Checked here raises the CheckedChanged handlers below, which write the same
        ' values back to the strip.
        With LightMenuStrip1

            chkGradientUse.Checked = .GradientUse
            BtnBackColor.BackColor = .BackColor
            BtnBackColor2.BackColor = .BackColor2

            ' If GradientDirection matches none of the four modes, no radio button is checked.
            Select Case .GradientDirection
                Case LinearGradientMode.Horizontal
                    RdHorizontal.Checked = True
                Case LinearGradientMode.Vertical
                    RdVertical.Checked = True
                Case LinearGradientMode.ForwardDiagonal
                    RdForwardDiagonal.Checked = True
                Case LinearGradientMode.BackwardDiagonal
                    RdBackwardDiagonal.Checked = True
            End Select

        End With

    End Sub

    Private Sub chkGradientUse_CheckedChanged(ByVal sender As Object, _
                                              ByVal e As System.EventArgs) _
                                              Handles chkGradientUse.CheckedChanged
        ' The sender is the check box, so its Checked state becomes GradientUse.
        LightMenuStrip1.GradientUse = sender.checked
    End Sub

    Private Sub Rd_CheckedChanged(ByVal sender As Object, _
                                  ByVal e As System.EventArgs) _
                                   Handles RdHorizontal.CheckedChanged, _
                                           RdVertical.CheckedChanged, _
                                           RdForwardDiagonal.CheckedChanged, _
                                           RdBackwardDiagonal.CheckedChanged
        ' One handler serves all four radio buttons, and the control's Name picks the mode to set.
        Select Case sender.name
            Case "RdHorizontal"
                LightMenuStrip1.GradientDirection = LinearGradientMode.Horizontal

            Case "RdVertical"
                LightMenuStrip1.GradientDirection = LinearGradientMode.Vertical

            Case "RdForwardDiagonal"
                LightMenuStrip1.GradientDirection = LinearGradientMode.ForwardDiagonal

            Case "RdBackwardDiagonal"
                LightMenuStrip1.GradientDirection = LinearGradientMode.BackwardDiagonal

        End Select
    End Sub


    ''' <summary>
    ''' Both colour buttons share this handler, and each button's BackColor shows the colour chosen
    ''' for it.
    ''' </summary>
    Private Sub BtnBackColor_Click(ByVal sender As System.Object, _
                                   ByVal e As System.EventArgs) _
                                   Handles BtnBackColor.Click, _
                                           BtnBackColor2.Click

        Dim ColorDlg As New ColorDialog
        ' The dialog opens on the button's current colour.
        ColorDlg.Color = sender.BackColor

        If ColorDlg.ShowDialog = DialogResult.OK Then
            sender.BackColor = ColorDlg.Color

            ' Any sender not named BtnBackColor sets BackColor2.
            If sender.name = "BtnBackColor" Then
                LightMenuStrip1.BackColor = ColorDlg.Color
            Else
                LightMenuStrip1.BackColor2 = ColorDlg.Color
            End If
        End If
        ' The dialog is disposed whether it was confirmed or cancelled.
        ColorDlg.Dispose()

    End Sub
End Class
