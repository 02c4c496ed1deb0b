' Applies choices from the display options form to the charts on Form1 as the user makes them. The
' handlers work on Chart5's first chart area and first series: axis title font style, line and
' marker colour, Y axis title and Y axis direction. One handler sets the Y major grid dash style
' on Chart3. There is no shared state except the loaded flag, which the colour and reverse
' handlers check first.
Imports Microsoft.VisualBasic
Imports System.Windows.Forms
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Drawing


Partial Public Class Frm_DisplayOptions
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Sets the same font style on both axis titles, so the X and Y titles always match. Each
    ''' choice rebuilds the font from the current family and size with one style, so choosing "bold"
    ''' after "italic" gives bold only. Any other text leaves both fonts unchanged.
    ''' </summary>
    Private Sub CBx_AxisStyle5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBx_AxisStyle5.SelectedIndexChanged

        Dim txt As String
        Dim xa As Axis
        Dim ya As Axis

        ' Lowercased so that the matches below ignore case, e.g. "Bold" and "bold" are treated the
        ' same.
        txt = CBx_AxisStyle5.SelectedItem.ToString.ToLower

        xa = Form1.Chart5.ChartAreas(0).AxisX
        If (txt = "normal") Then
            ' The existing Size number is reused, but the unit is always set to pixels.
            xa.TitleFont = New Font(xa.TitleFont.FontFamily, xa.TitleFont.Size, FontStyle.Regular, GraphicsUnit.Pixel)
        End If
        If (txt = "bold") Then
            xa.TitleFont = New Font(xa.TitleFont.FontFamily, xa.TitleFont.Size, FontStyle.Bold, GraphicsUnit.Pixel)
        End If
        If (txt = "italic") Then
            xa.TitleFont = New Font(xa.TitleFont.FontFamily, xa.TitleFont.Size, FontStyle.Italic, GraphicsUnit.Pixel)
        End If
        If (txt = "underline") Then
            xa.TitleFont = New Font(xa.TitleFont.FontFamily, xa.TitleFont.Size, FontStyle.Underline, GraphicsUnit.Pixel)
        End If
        xa = Nothing

        ya = Form1.Chart5.ChartAreas(0).AxisY
        If (txt = "normal") Then
            ya.TitleFont = New Font(ya.TitleFont.FontFamily, ya.TitleFont.Size, FontStyle.Regular, GraphicsUnit.Pixel)
        End If
        If (txt = "bold") Then
            ya.TitleFont = New Font(ya.TitleFont.FontFamily, ya.TitleFont.Size, FontStyle.Bold, GraphicsUnit.Pixel)
        End If
        If (txt = "italic") Then
            ya.TitleFont = New Font(ya.TitleFont.FontFamily, ya.TitleFont.Size, FontStyle.Italic, GraphicsUnit.Pixel)
        End If
        If (txt = "underline") Then
            ya.TitleFont = New Font(ya.TitleFont.FontFamily, ya.TitleFont.Size, FontStyle.Underline, GraphicsUnit.Pixel)
        End If
        ya = Nothing

    End Sub


    ''' <summary>
    ''' Only runs when loaded is True. The series colour and marker colour are set together so
    ''' markers match the line.
    ''' </summary>
    Private Sub CBx_LineColor5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBx_LineColor5.SelectedIndexChanged

        If (loaded = True) Then
            ' The item text is turned into a Color by Form1.GetColor.
            Form1.Chart5.Series(0).Color = Form1.GetColor(CBx_LineColor5.SelectedItem.ToString)
            Form1.Chart5.Series(0).MarkerColor = Form1.GetColor(CBx_LineColor5.SelectedItem.ToString)
        End If

    End Sub

    ''' <summary>
    ''' The title changes only when Enter is pressed, not on each keystroke.
    ''' </summary>
    Private Sub Txt_YAxis5_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles Txt_YAxis5.KeyPress

        If e.KeyChar = ControlChars.Cr Then
            Form1.Chart5.ChartAreas(0).AxisY.Title = Txt_YAxis5.Text
        End If

    End Sub

    Private Sub Chk_ReverseY5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_ReverseY5.CheckedChanged

        If (loaded = True) Then
            ' Copies the tick state to IsReversed, but only when loaded is True.
            If (Chk_ReverseY5.Checked = True) Then
                Form1.Chart5.ChartAreas(0).AxisY.IsReversed = True
            End If
            If (Chk_ReverseY5.Checked = False) Then
                Form1.Chart5.ChartAreas(0).AxisY.IsReversed = False
            End If
        End If

    End Sub


    ''' <summary>
    ''' Sets Chart3's grid, not Chart5's. Matching is exact and case-sensitive, and text that
    ''' matches none of the five leaves the dash style unchanged.
    ''' </summary>
    Private Sub CBx_YGridStyle3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBx_YGridStyle3.SelectedIndexChanged

        Dim ma As Grid

        ' The MajorGrid object is changed in place, so each setting below shows on the chart at
        ' once.
        ma = Form1.Chart3.ChartAreas(0).AxisY.MajorGrid
        If (CBx_YGridStyle3.SelectedItem.ToString = "Dash") Then
            ma.LineDashStyle = ChartDashStyle.Dash
        End If
        If (CBx_YGridStyle3.SelectedItem.ToString = "Dash Dot") Then
            ma.LineDashStyle = ChartDashStyle.DashDot
        End If
        If (CBx_YGridStyle3.SelectedItem.ToString = "Dash Dash Dot") Then
            ' "Dash Dash Dot" is mapped to ChartDashStyle.DashDotDot.
            ma.LineDashStyle = ChartDashStyle.DashDotDot
        End If
        If (CBx_YGridStyle3.SelectedItem.ToString = "Dot") Then
            ma.LineDashStyle = ChartDashStyle.Dot
        End If
        If (CBx_YGridStyle3.SelectedItem.ToString = "Solid") Then
            ma.LineDashStyle = ChartDashStyle.Solid
        End If
        ma = Nothing

    End Sub

End Class
