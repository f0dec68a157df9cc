''' <summary>
''' Turns identifiers typed in RichTextBox1 into upper-case, underscore-separated text in
''' RichTextBox2, then offers further edits on RichTextBox2's text: swapping tabs and line breaks,
''' adding fixed text to the start or end of each line, and appending a running number to each line.
''' Button1 fills RichTextBox2 and trims its trailing empty lines through DelLineOnlyCRLF. The other
''' buttons each read RichTextBox2, rebuild its text and write it back, so they can be chained in
''' any order. The mouse handlers select a box's whole text on hover and clear the selection on
''' leave, and the load handler sets the captions and the numeric-error message.
''' </summary>
Public Class Form1

    '=============================================================================
    Private sMsg01 As String                                '数値じゃないやんけメッセージ
    ''' <summary>
    ''' Only ASCII A to Z count as capitals, because isCapitalChar searches this string; accented or
    ''' full-width capitals never get an underscore.
    ''' </summary>
    Private Const strCapitalChar As String = "ABCDEFGHIJKLMNOPQRSTUVWXYZ"

    '------------------------------------------------------------------------------
    '大文字・小文字 --> 大文字(アンダーバー区切り)
    '------------------------------------------------------------------------------
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' Set for each capital letter: true unless the previous character is the start-of-text
        ' marker, whitespace, a line break or another capital.
        Dim AddUnder As Boolean
        Dim ch As Char
        Dim bf As Char
        Dim sStr As String = ""
        Dim sRet As String = ""

        ' An empty box has no lines, so nothing is converted and RichTextBox2 keeps its old text.
        If RichTextBox1.Lines.Length <= 0 Then Exit Sub

        sStr = RichTextBox1.Text

        For i As Integer = 0 To RichTextBox1.TextLength - 1
            ch = sStr(i)
            ' The first character has no predecessor. Nothing for a Char is the null character,
            ' which the vbNullChar test below catches, so the result never begins with an
            ' underscore.
            If i <= 0 Then
                bf = Nothing
            Else
                bf = sStr(i - 1)
            End If
            ' Example: "myValue" gives "my_Value" here and "MY_VALUE" after UCase. In "HTTPServer"
            ' every capital follows H or another capital, so no underscore is added and the result
            ' is "HTTPSERVER".
            If isCapitalChar(ch) Then
                AddUnder = True
                If bf = vbNullChar Then
                    AddUnder = False
                End If
                If bf = " " Then
                    AddUnder = False
                End If
                If bf = "　" Then
                    AddUnder = False
                End If
                If bf = vbTab Then
                    AddUnder = False
                End If
                If bf = vbCrLf Then
                    AddUnder = False
                End If
                If bf = vbCr Then
                    AddUnder = False
                End If
                If bf = vbLf Then
                    AddUnder = False
                End If
                ' A run of capitals is treated as one word, so only the first capital of a run can
                ' get an underscore.
                If isCapitalChar(bf) Then AddUnder = False
                If AddUnder Then
                    sRet = sRet + "_" + ch
                Else
                    sRet = sRet + ch
                End If
            Else
                sRet = sRet + ch
            End If
        Next i

        RichTextBox2.Text = ""
        RichTextBox2.Text = sRet
        ' The loop leaves lower-case letters as typed; they are raised here in one pass over the
        ' whole result.
        RichTextBox2.Text = UCase(RichTextBox2.Text)

        ' Removes empty lines at the end of the output, so later per-line edits don't add text to
        ' blank trailing lines.
        Call DelLineOnlyCRLF()

    End Sub

    '------------------------------------------------------------------------------
    Public Function isCapitalChar(ByRef Chr As Char) As Object
        ' Returns a Boolean boxed in an Object, which callers use directly in If.
        If strCapitalChar.IndexOf(Chr) < 0 Then '大文字以外ならFalse
            isCapitalChar = False
        Else '大文字ならTrue
            isCapitalChar = True
        End If
    End Function

    '------------------------------------------------------------------------------
    'Tab --> CrLf
    '------------------------------------------------------------------------------
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If RichTextBox2.Lines.Length <= 0 Then Exit Sub
        ' Every tab becomes a line break, so tab-separated cells end up one per line.
        subConv(vbTab, vbCrLf)
    End Sub

    '------------------------------------------------------------------------------
    'CrLf --> Tab (a line typed or given back by the box ends with a single LF)
    '------------------------------------------------------------------------------
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If RichTextBox2.Lines.Length <= 0 Then Exit Sub
        ' CrLf is replaced first; if LF went first, each CrLf would leave a stray CR before its
        ' tab.
        subConv(vbCrLf, vbTab)
        subConv(vbLf, vbTab)
    End Sub

    '------------------------------------------------------------------------------
    'LF --> Tab
    '------------------------------------------------------------------------------
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If RichTextBox2.Lines.Length <= 0 Then Exit Sub
        subConv(vbLf, vbTab)
    End Sub

    '------------------------------------------------------------------------------
    Private Sub subConv(ByRef strFrom As String, ByRef strTo As String)
        Dim sStr As String = RichTextBox2.Text
        ' Replace changes every occurrence in the whole text at once, not only in the selection.
        sStr = Replace(sStr, strFrom, strTo)
        RichTextBox2.Text = sStr
    End Sub

    '------------------------------------------------------------------------------
    '左端に追加
    '------------------------------------------------------------------------------
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        If RichTextBox2.Lines.Length <= 0 Then Exit Sub
        Call subTuika("L", TextBox1)
    End Sub

    '------------------------------------------------------------------------------
    '右端に追加
    '------------------------------------------------------------------------------
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        If RichTextBox2.Lines.Length <= 0 Then Exit Sub
        Call subTuika("R", TextBox2)
    End Sub

    '------------------------------------------------------------------------------
    Private Sub subTuika(ByRef LR As Char, ByRef oTextBox As Control)
        Dim lStr As String
        Dim sStr As String = ""

        ' Each line gets the TextBox text on the side named by LR ("L" or "R") plus a CrLf.
        ' Example: lines "a","b" with "x" and "L" give "xa" CrLf "xb" CrLf.
        For i As Integer = 0 To RichTextBox2.Lines.Length - 1
            lStr = RichTextBox2.Lines(i)
            If LR = "L" Then lStr = oTextBox.Text + lStr + vbCrLf
            If LR = "R" Then lStr = lStr + oTextBox.Text + vbCrLf
            sStr = sStr + lStr
        Next i
        ' Cuts the CrLf added after the last line. The callers' empty-box guard means at least one
        ' line and so at least two characters here.
        sStr = Mid(sStr, 1, sStr.Length - 2)

        RichTextBox2.Text = sStr

    End Sub

    '------------------------------------------------------------------------------
    '右端に連番追加
    '------------------------------------------------------------------------------
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        ' The number check comes before the empty-box check, so a bad start value is reported even
        ' when there is no text.
        If Not isNum(TextBox3.Text) Then
            MsgBox(sMsg01)
            TextBox3.Focus()
            Exit Sub
        End If
        If RichTextBox2.Lines.Length <= 0 Then Exit Sub

        ' CInt rounds a fractional entry, so "3.7" starts the numbering at 4.
        Dim i2 As Integer = CInt(TextBox3.Text)
        Dim lStr As String
        Dim sStr As String = ""

        For i As Integer = 0 To RichTextBox2.Lines.Length - 1
            lStr = RichTextBox2.Lines(i)
            ' Example: start 5 and lines "a","b","c" give "a5","b6","c7"; the number is appended
            ' with no separator.
            lStr = lStr & i2 & vbCrLf
            sStr = sStr + lStr
            i2 = i2 + 1
        Next i
        sStr = Mid(sStr, 1, sStr.Length - 2)

        RichTextBox2.Text = sStr

    End Sub

    '------------------------------------------------------------------------------
    Public Function isNum(ByVal num) As Decimal
        ' Int raises for text that cannot be read as a number, and storing its result in an
        ' Integer raises when it is too large, so both cases land in Catch.
        Dim TmpNum As Integer
        Try
            TmpNum = Int(num)
            ' -1 and 0 mirror VB's True and False, so Not isNum(...) in Button7_Click is nonzero
            ' exactly when the text failed the check.
            isNum = -1
        Catch ex As Exception
            isNum = 0
        End Try
    End Function

    '------------------------------------------------------------------------------
    Private Sub RichTextBox1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles RichTextBox1.MouseHover
        ' Hovering focuses the box and selects all its text, so typing or pasting replaces the
        ' whole content; leaving puts the caret at the start with nothing selected.
        RichTextBox1.Focus()
        RichTextBox1.SelectAll()
    End Sub
    Private Sub RichTextBox2_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles RichTextBox2.MouseHover
        RichTextBox2.Focus()
        RichTextBox2.SelectAll()
    End Sub

    Private Sub RichTextBox1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RichTextBox1.MouseLeave
        RichTextBox1.SelectionStart = 0
        RichTextBox1.SelectionLength = 0
    End Sub

    Private Sub RichTextBox2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles RichTextBox2.MouseLeave
        RichTextBox2.SelectionStart = 0
        RichTextBox2.SelectionLength = 0
    End Sub


    ''' <summary>
    ''' The single-line boxes get the same hover and leave behaviour as the two rich text boxes.
    ''' </summary>
    Private Sub TextBox1_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.MouseHover
        TextBox1.Focus()
        TextBox1.SelectAll()
    End Sub
    Private Sub TextBox2_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox2.MouseHover
        TextBox2.Focus()
        TextBox2.SelectAll()
    End Sub
    Private Sub TextBox3_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox3.MouseHover
        TextBox3.Focus()
        TextBox3.SelectAll()
    End Sub

    Private Sub TextBox1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.MouseLeave
        TextBox1.SelectionStart = 0
        TextBox1.SelectionLength = 0
    End Sub
    Private Sub TextBox2_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox2.MouseLeave
        TextBox2.SelectionStart = 0
        TextBox2.SelectionLength = 0
    End Sub
    Private Sub TextBox3_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox3.MouseLeave
        TextBox3.SelectionStart = 0
        TextBox3.SelectionLength = 0
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' sLang is fixed to "eng", so on every start the English captions and message below
        ' replace the designer captions and the Japanese message.
        Dim sLang As String = "eng"
        sMsg01 = "数値じゃないやんけ！"

        If sLang = "eng" Then
            Button1.Text = "convert to large characters"
            Label3.Text = "text left side"
            Button5.Text = "add text left side"
            Label4.Text = "text right side"
            Button6.Text = "text right side"
            Label2.Text = "first index"
            Button7.Text = "add index right side"
            sMsg01 = "it's not numeric!"
        End If
    End Sub

    '------------------------------------------------------------------------------
    Private Sub DelLineOnlyCRLF()
        ' With zero or one line there is nothing to trim.
        If RichTextBox2.Lines.Length <= 1 Then Exit Sub
        With RichTextBox2
            Dim ALine As String()
            Dim index As Integer
            Dim cnt As Integer
            cnt = 0
            ' This walks back from the last line to the last one that is not empty (just a line
            ' break). If every line is empty, cnt stays 0 and only the first line is kept.
            For index = .Lines.Length - 1 To 0 Step -1
                If .Lines(index) <> "" Then
                    cnt = index
                    Exit For
                End If
            Next index
            ' ALine holds cnt + 1 entries, indexes 0 to cnt. They are copied out before the box is
            ' cleared, because clearing empties .Lines. Example: lines "A","B","","" give cnt 1,
            ' and the box ends as "A" CrLf "B".
            ReDim ALine(cnt)
            For index = 0 To cnt
                ALine(index) = .Lines(index)
            Next index
            .Text = ""
            For index = 0 To cnt
                ' Lines are rejoined with CrLf, and the break after the last kept line is cut off
                ' on the next step, whether the box gives it back as CrLf or as a single LF.
                .Text = .Text & ALine(index) & vbCrLf
            Next index
            ' TrimEnd strips every trailing CR and LF character. When all lines were empty, the
            ' single kept line is empty too, so the box ends up with no text at all.
            .Text = .Text.TrimEnd(vbCrLf.ToCharArray())
        End With
    End Sub

    '=============================================================================
End Class
