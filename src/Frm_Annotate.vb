' Edits text labels placed on five charts of Form1. Each label's settings are kept as a row of
' strings in Form1.annarr: column 1 is the text, 2 the name prefix, 3 and 4 the position, 5 the
' font, 6 the size, 7 and 8 bold and italic as "True"/"False", and 9 the chart name. Row numbers
' match the entries of Cbox_AnnoteName. Add writes the boxes into a new row and builds the label
' from it, while picking a name loads its row back into the boxes; Remove and Change find the
' label on its chart through ChartIndex. The field ind holds the row being edited, and closing
' only hides the form, so rows, list and ind survive until it is shown again.
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Drawing.Font

Public Class Frm_Annotate

    ''' <summary>
    ''' Row of annarr and entry of Cbox_AnnoteName being edited. It is set by selection and by Add,
    ''' and Remove leaves it as it is, so after a removal it names the row that moved up into its
    ''' place.
    ''' </summary>
    Private ind As Integer

    Private Sub Btn_Close_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Close.Click
        Me.Hide()
    End Sub
    ''' <summary>
    ''' Cancelling the close and hiding keeps this instance, its list and ind alive, just as
    ''' Btn_Close does.
    ''' </summary>
    Private Sub Frm_Annotate_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        e.Cancel = True
        Me.Hide()

    End Sub

    ''' <summary>
    ''' Row 0 is loaded into the boxes first and the font list is filled after. The font box is set
    ''' last, so it shows Arial (matched in any case), or the first family listed when none is named
    ''' Arial, in place of row 0's font.
    ''' </summary>
    Private Sub Frm_Annotate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        FillBoxes(0)

        Dim i As Integer = 0
        Dim Fnt As Integer = 0
        For Each ff As FontFamily In FontFamily.Families
            CBox_Font.Items.Add(ff.Name)
            If ff.Name.ToLower = "arial" Then
                Fnt = i
            End If
            i = i + 1
        Next
        CBox_Font.Text = CBox_Font.Items.Item(Fnt).ToString
    End Sub


    ''' <summary>
    ''' Builds a label from row index and adds it to the end of the chart named in column 9, so each
    ''' chart holds its labels in row order, which ChartIndex relies on. A row naming no known chart
    ''' yields a label that is added nowhere. Any failure, such as a font lacking the asked style or
    ''' a size that is not a number, jumps to the message and adds nothing.
    ''' </summary>
    Private Sub Annotate(ByVal index)

        On Error GoTo ErrorHandler

        Dim Ta As New TextAnnotation
        Dim fontName As String = Form1.annarr(5, index)
        Dim fontsize As Single = Form1.annarr(6, index)

        ' The name is the text plus the row number, e.g. text Peak in row 3 gives Peak3.
        Ta.Name = Form1.annarr(2, index) & index.ToString
        Ta.X = Form1.annarr(3, index)
        Ta.Y = Form1.annarr(4, index)

        Ta.Font = New Drawing.Font(fontName, fontsize)
        ' Bold replaces the plain font, and italic then ORs into whatever style is already set, so
        ' both checked gives Bold Or Italic.
        If Form1.annarr(7, index) = "True" Then
            Ta.Font = New Drawing.Font(fontName, fontsize, FontStyle.Bold)
        End If
        If Form1.annarr(8, index) = "True" Then
            Ta.Font = New Drawing.Font(fontName, fontsize, Ta.Font.Style Or FontStyle.Italic)
        End If


        Ta.Text = Form1.annarr(1, ind)

        If Form1.annarr(9, index).ToLower = "main" Then Form1.Chart2.Annotations.Add(Ta)
        If Form1.annarr(9, index).ToLower = "fft" Then Form1.Chart3.Annotations.Add(Ta)
        If Form1.annarr(9, index).ToLower = "histogram" Then Form1.Chart1.Annotations.Add(Ta)
        If Form1.annarr(9, index).ToLower = "wave 2" Then Form1.Chart4.Annotations.Add(Ta)
        If Form1.annarr(9, index).ToLower = "result" Then Form1.Chart5.Annotations.Add(Ta)
        Exit Sub

ErrorHandler:
        MsgBox("Error in Annotations. Combination of Font and Font Style may not be supported.", MsgBoxStyle.Exclamation, "Annotation Error")

    End Sub

    ''' <summary>
    ''' Copies row index into the edit boxes. Columns 7 and 8 hold "True" or "False", which convert
    ''' to the check states.
    ''' </summary>
    Private Function FillBoxes(ByVal index As Integer) As Boolean


        Txt_AnnotateText.Text = Form1.annarr(1, index)
        Txt_XPos.Text = Form1.annarr(3, index)
        Txt_YPos.Text = Form1.annarr(4, index)
        CBox_Font.Text = Form1.annarr(5, index)
        Txt_FontSize.Text = Form1.annarr(6, index)
        Chk_Bold.Checked = Form1.annarr(7, index)
        Chk_Italic.Checked = Form1.annarr(8, index)
        CBox_Chart.Text = Form1.annarr(9, index)
        Return True

    End Function

    ''' <summary>
    ''' Writes the boxes into row index. The text fills both column 1 and the name prefix in column
    ''' 2. The check states are stored with ToString as "True"/"False", the exact strings that
    ''' Annotate and Btn_Change compare against.
    ''' </summary>
    Private Sub FillArray(ByVal index As Integer)

        Form1.annarr(0, index) = index.ToString
        Form1.annarr(1, index) = Txt_AnnotateText.Text
        Form1.annarr(2, index) = Txt_AnnotateText.Text
        Form1.annarr(3, index) = Txt_XPos.Text
        Form1.annarr(4, index) = Txt_YPos.Text
        Form1.annarr(5, index) = CBox_Font.Text
        Form1.annarr(6, index) = Txt_FontSize.Text
        Form1.annarr(7, index) = Chk_Bold.Checked.ToString
        Form1.annarr(8, index) = Chk_Italic.Checked.ToString
        Form1.annarr(9, index) = CBox_Chart.Text

    End Sub

    Private Sub Cbox_AnnoteName_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cbox_AnnoteName.SelectionChangeCommitted

        ind = Cbox_AnnoteName.SelectedIndex
        FillBoxes(ind)

    End Sub

    ''' <summary>
    ''' Appends a list entry and gives the new label the row of that entry, cnt - 1, so annarr rows
    ''' and list entries stay paired one to one.
    ''' </summary>
    Private Sub Btn_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Add.Click

        Cbox_AnnoteName.Items.Add(Txt_AnnotateText.Text)
        Cbox_AnnoteName.Text = Txt_AnnotateText.Text
        Dim cnt As Integer = Cbox_AnnoteName.Items.Count
        Cbox_AnnoteName.SelectedItem = cnt - 1
        ind = (cnt - 1)
        ' FillArray must come first, because Annotate reads the row it writes.
        FillArray(ind)
        Annotate(ind) 'This will add the annotation to the correct Chart


    End Sub


    Private Sub ShowAnnARR(ByRef ind As Integer)
    End Sub
    ''' <summary>
    ''' The position of row index's label in its chart's annotation collection: the number of
    ''' earlier rows on the same chart, as labels are added in row order.
    ''' </summary>
    Private Function ChartIndex(ByVal index As Integer) As Integer
        ChartIndex = 0
        For i As Integer = 0 To index - 1
            If Form1.annarr(9, i).ToLower = Form1.annarr(9, index).ToLower Then ChartIndex = ChartIndex + 1
        Next
    End Function

    ''' <summary>
    ''' The chart that row index's column 9 names, or Nothing for a name matching none of the five.
    ''' </summary>
    Private Function ChartOf(ByVal index As Integer) As Chart
        ' Uses the same name-to-chart pairs as Annotate and Btn_Remove, compared in lower case.
        Select Case Form1.annarr(9, index).ToLower
            Case "main" : Return Form1.Chart2
            Case "histogram" : Return Form1.Chart1
            Case "fft" : Return Form1.Chart3
            Case "wave 2" : Return Form1.Chart4
            Case "result" : Return Form1.Chart5
        End Select
        Return Nothing
    End Function

    Private Sub Btn_Remove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Remove.Click
        Dim cnt As Integer = Cbox_AnnoteName.Items.Count
        ' With no rows, or once the last row is gone, the current row is no row of the list.
        If ind < 0 Or ind >= cnt Then Exit Sub

        ' The chart position is found before rows shift, since ChartIndex counts the earlier rows
        ' still in place. Each later row on the same chart loses one earlier match, so its
        ' position still agrees with the chart once this label is gone.
        If Form1.annarr(9, ind).ToLower = "main" Then Form1.Chart2.Annotations.RemoveAt(ChartIndex(ind))
        If Form1.annarr(9, ind).ToLower = "histogram" Then Form1.Chart1.Annotations.RemoveAt(ChartIndex(ind))
        If Form1.annarr(9, ind).ToLower = "fft" Then Form1.Chart3.Annotations.RemoveAt(ChartIndex(ind))
        If Form1.annarr(9, ind).ToLower = "wave 2" Then Form1.Chart4.Annotations.RemoveAt(ChartIndex(ind))
        If Form1.annarr(9, ind).ToLower = "result" Then Form1.Chart5.Annotations.RemoveAt(ChartIndex(ind))

        Cbox_AnnoteName.Items.RemoveAt(ind)
        ' Moves every later row up by one. The last pass reads row cnt, so annarr needs a row past
        ' the last one in use, and row cnt - 1 takes its contents.
        For i As Integer = ind To cnt - 1
            For j As Integer = 0 To 9
                Form1.annarr(j, i) = Form1.annarr(j, i + 1)
            Next
        Next


    End Sub

    Private Sub Btn_Change_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Change.Click

        If ind < 0 Or ind >= Cbox_AnnoteName.Items.Count Then Exit Sub
        ' A size or position that is not a number is refused before the row is overwritten.
        If Not (IsNumeric(Txt_FontSize.Text) And IsNumeric(Txt_XPos.Text) And IsNumeric(Txt_YPos.Text)) Then
            MsgBox("Font size and positions must be numbers.", MsgBoxStyle.Exclamation, "Annotation Error")
            Exit Sub
        End If
        ' The label leaves its chart and a new one takes its place on the chart now chosen, so a
        ' label moved to another chart does not stay on its former one.
        If ChartOf(ind) IsNot Nothing Then ChartOf(ind).Annotations.RemoveAt(ChartIndex(ind))
        ' The removal above reads the old chart name, so it must run before the row is
        ' overwritten; the insert below reads the new one.
        FillArray(ind) 'Replace Array with new information
        ' Inserting at ChartIndex keeps row order on the new chart. For example, with rows 0 main,
        ' 1 fft and 2 main, changing row 1 to main removes label 0 from Chart3 and inserts at
        ' position 1 of Chart2, between the labels of rows 0 and 2.
        If ChartOf(ind) IsNot Nothing Then ChartOf(ind).Annotations.Insert(ChartIndex(ind), New TextAnnotation)
        Cbox_AnnoteName.Items(ind) = Txt_AnnotateText.Text
        Dim fontName As String = Form1.annarr(5, ind)
        ' The string converts to Single here; the number check above refused any size that would
        ' not.
        Dim fontsize As Single = Form1.annarr(6, ind)

        ' The placeholder on the chosen chart is filled as Annotate builds a label: its name is
        ' the text plus the row, and bold then italic build the style. Only the block matching
        ' column 9 runs, the same chart the insert used.
        If Form1.annarr(9, ind).ToLower = "main" Then
            With Form1.Chart2.Annotations(ChartIndex(ind))
                .Name = Form1.annarr(2, ind) & ind.ToString
                .Text = Form1.annarr(1, ind)
                .X = Form1.annarr(3, ind)
                .Y = Form1.annarr(4, ind)
                .Font = New Drawing.Font(fontName, fontsize)
                If Form1.annarr(7, ind) = "True" Then
                    .Font = New Drawing.Font(fontName, fontsize, FontStyle.Bold)
                End If
                If Form1.annarr(8, ind) = "True" Then
                    .Font = New Drawing.Font(fontName, fontsize, .Font.Style Or FontStyle.Italic)
                End If

            End With
        End If
        If Form1.annarr(9, ind).ToLower = "fft" Then
            With Form1.Chart3.Annotations(ChartIndex(ind))
                .Name = Form1.annarr(2, ind) & ind.ToString
                .Text = Form1.annarr(1, ind)
                .X = Form1.annarr(3, ind)
                .Y = Form1.annarr(4, ind)
                .Font = New Drawing.Font(fontName, fontsize)
                If Form1.annarr(7, ind) = "True" Then
                    .Font = New Drawing.Font(fontName, fontsize, FontStyle.Bold)
                End If
                If Form1.annarr(8, ind) = "True" Then
                    .Font = New Drawing.Font(fontName, fontsize, .Font.Style Or FontStyle.Italic)
                End If

            End With
        End If
        If Form1.annarr(9, ind).ToLower = "histogram" Then
            With Form1.Chart1.Annotations(ChartIndex(ind))
                .Name = Form1.annarr(2, ind) & ind.ToString
                .Text = Form1.annarr(1, ind)
                .X = Form1.annarr(3, ind)
                .Y = Form1.annarr(4, ind)
                .Font = New Drawing.Font(fontName, fontsize)
                If Form1.annarr(7, ind) = "True" Then
                    .Font = New Drawing.Font(fontName, fontsize, FontStyle.Bold)
                End If
                If Form1.annarr(8, ind) = "True" Then
                    .Font = New Drawing.Font(fontName, fontsize, .Font.Style Or FontStyle.Italic)
                End If

            End With
        End If
        If Form1.annarr(9, ind).ToLower = "wave 2" Then
            With Form1.Chart4.Annotations(ChartIndex(ind))
                .Name = Form1.annarr(2, ind) & ind.ToString
                .Text = Form1.annarr(1, ind)
                .X = Form1.annarr(3, ind)
                .Y = Form1.annarr(4, ind)
                .Font = New Drawing.Font(fontName, fontsize)
                If Form1.annarr(7, ind) = "True" Then
                    .Font = New Drawing.Font(fontName, fontsize, FontStyle.Bold)
                End If
                If Form1.annarr(8, ind) = "True" Then
                    .Font = New Drawing.Font(fontName, fontsize, .Font.Style Or FontStyle.Italic)
                End If

            End With
        End If
        If Form1.annarr(9, ind).ToLower = "result" Then
            With Form1.Chart5.Annotations(ChartIndex(ind))
                .Name = Form1.annarr(2, ind) & ind.ToString
                .Text = Form1.annarr(1, ind)
                .X = Form1.annarr(3, ind)
                .Y = Form1.annarr(4, ind)
                .Font = New Drawing.Font(fontName, fontsize)
                If Form1.annarr(7, ind) = "True" Then
                    .Font = New Drawing.Font(fontName, fontsize, FontStyle.Bold)
                End If
                If Form1.annarr(8, ind) = "True" Then
                    .Font = New Drawing.Font(fontName, fontsize, .Font.Style Or FontStyle.Italic)
                End If

            End With
        End If

    End Sub
End Class
