' Applies a saved settings array to Chart2's axes, grid, colors and fonts, runs the EULA and
' registration checks, and shows two modal dialogs built on Frm_ShowFirstLine. LoadSettings reads
' sarr by fixed index, so the position of each value is the contract with whatever produced the
' array. Both dialog methods read the form's parsing textboxes (delimiter, lines to data, X and Y
' column). SHowHeader also writes them back when the user accepts, so later code reading those
' textboxes sees the dialog's values.
Imports System.Windows.Forms.DataVisualization.Charting
Imports Microsoft.Win32


Partial Public Class Form1
    Inherits System.Windows.Forms.Form


#Region "Settings"

    ''' <summary>
    ''' Reads sarr by position: 0 to 14 always, and 15 to 36 only when sarr(14) is numeric. CBool,
    ''' CInt and CSng throw on text they cannot convert. Returns "good" whenever it finishes without
    ''' an exception.
    ''' </summary>
    Private Function LoadSettings(ByRef sarr() As String) As String

        Dim fnt As Drawing.FontFamily
        With Chart2
            .ChartAreas(0).AxisX.Title = sarr(0)
            .ChartAreas(0).AxisY.Title = sarr(1)
            .ChartAreas(0).AxisY.TitleForeColor = Color.Black
            .Series(0).Color = GetColor(sarr(2))
            Dim stl As String = sarr(3)
            With Chart2.ChartAreas(0).AxisX
                ' One style string drives both axis titles. A value other than the four listed
                ' leaves the current style unchanged.
                If stl = "normal" Then
                    .TitleFont = New Drawing.Font(.TitleFont.FontFamily, .TitleFont.Size, FontStyle.Regular, GraphicsUnit.Pixel)
                End If
                If stl = "bold" Then
                    .TitleFont = New Drawing.Font(.TitleFont.FontFamily, .TitleFont.Size, FontStyle.Bold, GraphicsUnit.Pixel)
                End If
                If stl = "italic" Then
                    .TitleFont = New Drawing.Font(.TitleFont.FontFamily, .TitleFont.Size, FontStyle.Italic, GraphicsUnit.Pixel)
                End If
                If stl = "underline" Then
                    .TitleFont = New Drawing.Font(.TitleFont.FontFamily, .TitleFont.Size, FontStyle.Underline, GraphicsUnit.Pixel)
                End If
            End With
            With Chart2.ChartAreas(0).AxisY
                If stl = "normal" Then
                    .TitleFont = New Drawing.Font(.TitleFont.FontFamily, .TitleFont.Size, FontStyle.Regular, GraphicsUnit.Pixel)
                End If
                If stl = "bold" Then
                    .TitleFont = New Drawing.Font(.TitleFont.FontFamily, .TitleFont.Size, FontStyle.Bold, GraphicsUnit.Pixel)
                End If
                If stl = "italic" Then
                    .TitleFont = New Drawing.Font(.TitleFont.FontFamily, .TitleFont.Size, FontStyle.Italic, GraphicsUnit.Pixel)
                End If
                If stl = "underline" Then
                    .TitleFont = New Drawing.Font(.TitleFont.FontFamily, .TitleFont.Size, FontStyle.Underline, GraphicsUnit.Pixel)
                End If
            End With
            If IsNumeric(sarr(4)) Then
                With Chart2.ChartAreas(0).AxisX
                    ' The X title is rebuilt first. The Y title then copies the new X font's
                    ' family and style, so Y ends up with X's family at the same pixel size.
                    Dim sz As Int32 = sarr(4)
                    .TitleFont = New Drawing.Font(.TitleFont.FontFamily, sz, .TitleFont.Style, GraphicsUnit.Pixel)
                    Chart2.ChartAreas(0).AxisY.TitleFont = New Drawing.Font(.TitleFont.FontFamily, sz, .TitleFont.Style, GraphicsUnit.Pixel)
                End With
            End If
            .ChartAreas(0).AxisY.TitleForeColor = GetColor(sarr(5))
            .ChartAreas(0).AxisX.TitleForeColor = GetColor(sarr(5))
            If sarr(6) = "horizontal" Then .ChartAreas(0).AxisY.TextOrientation = TextOrientation.Horizontal
            If sarr(6) = "vertical up" Then .ChartAreas(0).AxisY.TextOrientation = TextOrientation.Rotated90
            If sarr(6) = "vertical down" Then .ChartAreas(0).AxisY.TextOrientation = TextOrientation.Rotated270

            fnt = Me.Font.FontFamily
            ' Drops the first 12 characters before matching a family name, so sarr(7) must be at
            ' least 12 characters long or Remove throws.
            Dim typefont As String = sarr(7).Remove(0, 12)

            ' Matching ignores case. If no name matches, the loop ends with fnt on the last family
            ' enumerated, and that family is the one checked below.
            For Each fnt In FontFamily.Families
                If typefont.ToLower = fnt.Name.ToLower Then
                    Exit For
                End If
            Next
            ' Only typefont is replaced. fnt still refers to the matched family, so the style
            ' checks below test that family.
            If fnt.Name.ToLower = "wingdings" Then typefont = "Microsoft Sans Sarif"

            With Chart2.ChartAreas(0).AxisX
                ' The title is rebuilt only when the matched family supports the current style.
                ' Otherwise the axis keeps its previous font.
                If fnt.IsStyleAvailable(.TitleFont.Style) Then .TitleFont = New Drawing.Font(typefont, .TitleFont.Size, .TitleFont.Style, GraphicsUnit.Pixel)
            End With
            With Chart2.ChartAreas(0).AxisY
                If fnt.IsStyleAvailable(.TitleFont.Style) Then .TitleFont = New Drawing.Font(typefont, .TitleFont.Size, .TitleFont.Style, GraphicsUnit.Pixel)
            End With
            .ChartAreas(0).AxisX.LabelStyle.Format = GetNumberFormat(sarr(8))
            .ChartAreas(0).AxisY.LabelStyle.Format = GetNumberFormat(sarr(9))
            .ChartAreas(0).AxisX.LineColor = GetColor(sarr(10))
            .ChartAreas(0).AxisY.LineColor = GetColor(sarr(10))
            .ChartAreas(0).AxisX.LineDashStyle = GetLineStyle(sarr(11))
            .ChartAreas(0).AxisY.LineDashStyle = GetLineStyle(sarr(11))
            Dim st As String = sarr(12)
            ' Compared in lower case, so "Lines" and "lines" both match. Only the X axis gets an
            ' arrow style.
            If st.ToLower = "lines" Then Chart2.ChartAreas(0).AxisX.ArrowStyle = AxisArrowStyle.Lines
            If st.ToLower = "none" Then Chart2.ChartAreas(0).AxisX.ArrowStyle = AxisArrowStyle.None
            If st.ToLower = "sharp triangle" Then Chart2.ChartAreas(0).AxisX.ArrowStyle = AxisArrowStyle.SharpTriangle
            If st.ToLower = "triangle" Then Chart2.ChartAreas(0).AxisX.ArrowStyle = AxisArrowStyle.Triangle
            st = Nothing
            Dim lineWidth As Int32
            ' Everything from here to the end of the chart settings runs only when sarr(14) is
            ' numeric. A non-numeric width therefore skips the grid, colors, tick marks, axis
            ' flags and label fonts.
            If IsNumeric(sarr(14)) Then
                lineWidth = 0
                lineWidth = sarr(14)
                ' Accepts widths 1 to 16. For example "3" sets both axis lines to 3, while "20" is
                ' ignored but the remaining settings are still applied.
                If lineWidth > 0 And lineWidth < 17 Then
                    .ChartAreas(0).AxisY.LineWidth = lineWidth
                    .ChartAreas(0).AxisX.LineWidth = lineWidth
                End If
                If CBool(sarr(15)) Then .ChartAreas(0).AxisX.MajorGrid.Enabled = True
                If Not CBool(sarr(15)) Then .ChartAreas(0).AxisX.MajorGrid.Enabled = False
                If CBool(sarr(16)) Then .ChartAreas(0).AxisY.MajorGrid.Enabled = True
                If Not CBool(sarr(16)) Then .ChartAreas(0).AxisY.MajorGrid.Enabled = False
                .ChartAreas(0).AxisX.MajorGrid.LineDashStyle = GetLineStyle(sarr(17))
                .ChartAreas(0).AxisY.MajorGrid.LineDashStyle = GetLineStyle(sarr(18))
                .ChartAreas(0).AxisX.MajorGrid.LineColor = GetColor(sarr(19))
                .ChartAreas(0).AxisY.MajorGrid.LineColor = GetColor(sarr(20))
                .ChartAreas(0).AxisX.MajorGrid.LineWidth = CInt(sarr(21))
                .ChartAreas(0).AxisY.MajorGrid.LineWidth = CInt(sarr(22))
                .ChartAreas(0).AxisX.MajorGrid.Interval = CInt(sarr(23))
                .ChartAreas(0).AxisY.MajorGrid.Interval = CInt(sarr(24))
                .ChartAreas(0).BackColor = GetColor(sarr(25))
                .BackColor = GetColor(sarr(26))
                ' The comparison is against the text form of Color.Transparent. For any other
                ' color, both boxes get that color and their background images are cleared so the
                ' color shows.
                If Not sarr(27) = "Color [Transparent]" Then
                    Box1.BackColor = GetColor(sarr(27))
                    Box_SubStats.BackColor = GetColor(sarr(27))
                    Box1.BackgroundImage = Nothing
                    Box_SubStats.BackgroundImage = Nothing
                End If

                .ChartAreas(0).AxisX.MajorTickMark.Interval = CSng(sarr(28))
                .ChartAreas(0).AxisY.MajorTickMark.Interval = CSng(sarr(29))
                .ChartAreas(0).AxisX.MinorTickMark.Interval = CSng(sarr(30))
                .ChartAreas(0).AxisY.MinorTickMark.Interval = CSng(sarr(31))
                .ChartAreas(0).AxisX.IsStartedFromZero = CBool(sarr(32))
                .ChartAreas(0).AxisY.IsStartedFromZero = CBool(sarr(33))
                .ChartAreas(0).AxisX.IsReversed = CBool(sarr(34))
                .ChartAreas(0).AxisY.IsReversed = CBool(sarr(35))
                If IsNumeric(sarr(36)) Then
                    Chart2.ChartAreas(0).AxisX.LabelStyle.Font = New Font(Chart2.ChartAreas(0).AxisX.LabelStyle.Font.FontFamily, CInt(sarr(36)), Chart2.ChartAreas(0).AxisX.LabelStyle.Font.Style, GraphicsUnit.Pixel)
                    ' The Y label font also takes its family and style from the X label font, so
                    ' both axes share one label font.
                    Chart2.ChartAreas(0).AxisY.LabelStyle.Font = New Font(Chart2.ChartAreas(0).AxisX.LabelStyle.Font.FontFamily, CInt(sarr(36)), Chart2.ChartAreas(0).AxisX.LabelStyle.Font.Style, GraphicsUnit.Pixel)
                End If
            End If
        End With

        ' Writes a semicolon-separated header row of column names to the log after the settings
        ' are applied.
        Logger.Input.Add2Log("S ; filename ; filedate  ; Graph ; No. of Points ; Max ; Max Loc X ; Min ; Min Loc X  ; Mean ; StDev ; FWHM : SS No. of Points ; SS Max ; SS Min ; SS Mean ; SS StDev ; SS FWHM")
        Return "good"
    End Function
#End Region



#Region "Reg stuff"


    Private Function GetLicense() As Boolean
        ' Starts as True, so the EULA-refusal branch also returns True even though it has
        ' requested the application to exit.
        Dim output As Boolean = True
        Demo = True
        If Not License.GetMe.Check4EULA Then
            MsgBox("This program cannot be run without agreeing to the EULA.", MsgBoxStyle.Exclamation, "PulseView")
            ' Application.Exit does not end this method, so control still reaches the Return that
            ' follows.
            Application.Exit()
            Return output
        Else
            ' Makeitdemo runs before the registration check, so the registration check alone
            ' decides whether MakeitGood is called later.
            License.GetMe.Makeitdemo() 'to destroy the registered version if my program is typed in....

            ''test it...if it is registered go forth....if not, its a demo setting
            If Not License.GetMe.Check4Registration Then Demo = True

            If Demo Then
                ' In demo mode the result is whatever TimedDemo returns. Otherwise it stays True.
                output = License.GetMe.TimedDemo
            End If
            If Not Demo Then License.GetMe.MakeitGood()
            Dim email As String = "Notice: This program was produced by Syrenor.  All rights reserved. 2010"
            Return output
        End If
    End Function

#End Region
#Region "First Line Dialog"

    Private Function SHowFirstLine() As Boolean
        Dim firstline As New Frm_ShowFirstLine
        Dim re As Int32
        Dim sr As String = ""
        Dim newx As String = ""
        Dim newy As String = ""
        ' UBound of a two-dimensional array gives the upper bound of the first dimension. The loop
        ' stops one short of it, so the last row is not shown. For example, rows 0 to 3 give " | a
        ' | b | c".
        Dim elems As Int32 = UBound(starr)
        Dim out As Boolean = False
        For re = 0 To elems - 1
            sr = sr & " | " & starr(re, 0)
            ' "ind" in any case means index-based X. Any other value must convert with CInt, or
            ' the dialog throws before it is shown.
            If Not Txt_Xcolumn.Text.ToLower = "ind" Then
                If re = CInt(Txt_Xcolumn.Text) Then
                    newx = starr(re, 0)
                End If
            End If
            If re = CInt(Txt_YColumn.Text) Then
                newy = starr(re, 0)
            End If
        Next
        If Txt_Xcolumn.Text.ToLower = "ind" Then
            newx = "INDEX"
        End If
        With firstline
            .Txt_FirstLine.Text = sr
            .Txt_Select.Text = newx & " | " & newy
            ' Sizes the dialog to the textbox width plus equal left and right margins, with a
            ' minimum of 280.
            .Width = .Txt_FirstLine.Left * 2 + .Txt_FirstLine.Width
            If .Width < 280 Then .Width = 280
            ' Returns True only when the dialog closes with OK.
            If .ShowDialog = Windows.Forms.DialogResult.OK Then out = True
            .Close()
        End With
        Return out
    End Function
#End Region
#Region "Show Header"

    Private Function SHowHeader(ByRef filename As String) As Boolean
        Dim firstline As New Frm_ShowFirstLine
        Dim out As Boolean = False
        With firstline
            .Text = filename
            ' Copies the current parsing fields into the dialog so the user edits them in place.
            ' They are copied back only on OK.
            .Txt_Delm.Text = Txt_Delm.Text
            .Txt_Lines2Data.Text = Txt_Lines2Data.Text
            .Txt_Xcolumn.Text = Txt_Xcolumn.Text
            .Txt_YColumn.Text = Txt_YColumn.Text
            .filename = filename
            If .ShowDialog = Windows.Forms.DialogResult.OK Then
                Txt_Delm.Text = .Txt_Delm.Text
                Txt_Lines2Data.Text = .Txt_Lines2Data.Text
                Txt_Xcolumn.Text = .Txt_Xcolumn.Text
                Txt_YColumn.Text = .Txt_YColumn.Text
                out = True
            Else
                out = False
            End If
            ' The dialog's cancelled flag overrides an OK result.
            If .cancelled Then out = False
            .Close()
        End With
        ' Returns focus to the main form after the modal dialog closes.
        Me.BringToFront()
        Return out
    End Function

#End Region
End Class
