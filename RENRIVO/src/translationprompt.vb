''' <summary>
''' Dialog that turns a source and target language choice into a translation-service address for the
''' page in urltotranslate; the caller reads newurl when DialogResult is OK.
''' </summary>
Public Class translationprompt
    ''' <summary>
    ''' Target language code produced by calculatelangvar from c2selectedindex and placed after
    ''' "tl=" in newurl; when the index matches no branch, it keeps the value from the previous
    ''' call.
    ''' </summary>
    Dim translangcode As String
    ''' <summary>
    ''' Page address supplied by the caller before the dialog is shown; it is escaped as a whole and
    ''' appended after "u=", so its own "?" and "&amp;" stay inside that one parameter.
    ''' </summary>
    Friend urltotranslate As String
    ''' <summary>
    ''' Cached combo selections, copied by the two SelectedIndexChanged handlers and read only by
    ''' calculatelangvar, which never queries the combo boxes directly.
    ''' </summary>
    Dim c1selectedindex, c2selectedindex As Integer
    ''' <summary>
    ''' Source language code placed after "sl=" in newurl; unlike the target, it can also be "auto"
    ''' when the last source entry is chosen.
    ''' </summary>
    Dim sourcelangcode As String
    ''' <summary>
    ''' Result address read by the caller; it is only reassigned when building it succeeds, so after
    ''' a Cancel it still holds whatever it held before.
    ''' </summary>
    Friend newurl As String
    ''' <summary>
    ''' Confirm path: build the address and set DialogResult first, then close, so the caller sees
    ''' OK or Cancel rather than the default result of a plain close.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        calculatelangvar()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Abort close; this sets no address, so the caller can tell it apart from OK.
    ''' </summary>
    Private Sub ButtonX2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = Windows.Forms.DialogResult.Abort
        Me.Close()
    End Sub


    Private Sub translationprompt_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    ''' <summary>
    ''' Both lists are filled from the same settings collection in the same order, so one position
    ''' means the same language in both; the index tables in calculatelangvar depend on that order.
    ''' </summary>
    Private Sub translationprompt_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim itm As String
        For Each itm In My.Settings.transl
            ComboBox2.Items.Add(itm)
            ComboBox1.Items.Add(itm)

        Next
        ' Added only to the source list and after the loop, so it takes the position just past the
        ' last settings entry and the target list has no equivalent.
        ComboBox1.Items.Add("Auto Detect")

        ' With 65 settings entries, "Auto Detect" sits at 65 and target position 15 maps to "en",
        ' giving auto-to-English as the default; each assignment raises SelectedIndexChanged,
        ' which is what first fills the cached fields, and without it both would stay 0 ("af").
        ComboBox1.SelectedIndex = 65
        ComboBox2.SelectedIndex = 15
    End Sub
    ''' <summary>
    ''' Shows the two current selection positions in message boxes, one after the other.
    ''' </summary>
    Private Sub info()
        MsgBox(ComboBox1.SelectedIndex.ToString)
        MsgBox(ComboBox2.SelectedIndex.ToString)
    End Sub
    ''' <summary>
    ''' Converts the cached positions into language codes with two positional tables, then builds
    ''' newurl and sets the dialog result. A position outside the table, such as -1 when nothing is
    ''' selected, leaves the matching code unchanged from the earlier call.
    ''' </summary>
    Private Sub calculatelangvar()
        ' Target table, positions 0 to 64; it has no "auto" entry, because the target list has no
        ' Auto Detect item.
        If c2selectedindex = 0 Then
            translangcode = "af"
        ElseIf c2selectedindex = 1 Then
            translangcode = "sq"
        ElseIf c2selectedindex = 2 Then
            translangcode = "ar"
        ElseIf c2selectedindex = 3 Then
            translangcode = "hy"
        ElseIf c2selectedindex = 4 Then
            translangcode = "az"
        ElseIf c2selectedindex = 5 Then
            translangcode = "eu"
        ElseIf c2selectedindex = 6 Then
            translangcode = "be"
        ElseIf c2selectedindex = 7 Then
            translangcode = "bn"
        ElseIf c2selectedindex = 8 Then
            translangcode = "bg"
        ElseIf c2selectedindex = 9 Then
            translangcode = "ca"
        ElseIf c2selectedindex = 10 Then
            translangcode = "zh-CN"
        ElseIf c2selectedindex = 11 Then
            translangcode = "hr"
        ElseIf c2selectedindex = 12 Then
            translangcode = "cs"
        ElseIf c2selectedindex = 13 Then
            translangcode = "da"
        ElseIf c2selectedindex = 14 Then
            translangcode = "nl"
        ElseIf c2selectedindex = 15 Then
            translangcode = "en"
        ElseIf c2selectedindex = 16 Then
            translangcode = "eo"
        ElseIf c2selectedindex = 17 Then
            translangcode = "et"
        ElseIf c2selectedindex = 18 Then
            translangcode = "tl"
        ElseIf c2selectedindex = 19 Then
            translangcode = "fi"
        ElseIf c2selectedindex = 20 Then
            translangcode = "fr"
        ElseIf c2selectedindex = 21 Then
            translangcode = "gl"
        ElseIf c2selectedindex = 22 Then
            translangcode = "ka"
        ElseIf c2selectedindex = 23 Then
            translangcode = "de"
        ElseIf c2selectedindex = 24 Then
            translangcode = "el"
        ElseIf c2selectedindex = 25 Then
            translangcode = "gu"
        ElseIf c2selectedindex = 26 Then
            translangcode = "ht"
        ElseIf c2selectedindex = 27 Then
            translangcode = "iw"
        ElseIf c2selectedindex = 28 Then
            translangcode = "hi"
        ElseIf c2selectedindex = 29 Then
            translangcode = "hu"
        ElseIf c2selectedindex = 30 Then
            translangcode = "is"
        ElseIf c2selectedindex = 31 Then
            translangcode = "id"
        ElseIf c2selectedindex = 32 Then
            translangcode = "ga"
        ElseIf c2selectedindex = 33 Then
            translangcode = "it"
        ElseIf c2selectedindex = 34 Then
            translangcode = "ja"
        ElseIf c2selectedindex = 35 Then
            translangcode = "kn"
        ElseIf c2selectedindex = 36 Then
            translangcode = "ko"
        ElseIf c2selectedindex = 37 Then
            translangcode = "lo"
        ElseIf c2selectedindex = 38 Then
            translangcode = "la"
        ElseIf c2selectedindex = 39 Then
            translangcode = "lv"
        ElseIf c2selectedindex = 40 Then
            translangcode = "lt"
        ElseIf c2selectedindex = 41 Then
            translangcode = "mk"
        ElseIf c2selectedindex = 42 Then
            translangcode = "ms"
        ElseIf c2selectedindex = 43 Then
            translangcode = "mt"
        ElseIf c2selectedindex = 44 Then
            translangcode = "no"
        ElseIf c2selectedindex = 45 Then
            translangcode = "fa"
        ElseIf c2selectedindex = 46 Then
            translangcode = "pl"
        ElseIf c2selectedindex = 47 Then
            translangcode = "pt"
        ElseIf c2selectedindex = 48 Then
            translangcode = "ro"
        ElseIf c2selectedindex = 49 Then
            translangcode = "ru"
        ElseIf c2selectedindex = 50 Then
            translangcode = "sr"
        ElseIf c2selectedindex = 51 Then
            translangcode = "sk"
        ElseIf c2selectedindex = 52 Then
            translangcode = "sl"
        ElseIf c2selectedindex = 53 Then
            translangcode = "es"
        ElseIf c2selectedindex = 54 Then
            translangcode = "sw"
        ElseIf c2selectedindex = 55 Then
            translangcode = "sv"
        ElseIf c2selectedindex = 56 Then
            translangcode = "ta"
        ElseIf c2selectedindex = 57 Then
            translangcode = "te"
        ElseIf c2selectedindex = 58 Then
            translangcode = "th"
        ElseIf c2selectedindex = 59 Then
            translangcode = "tr"
        ElseIf c2selectedindex = 60 Then
            translangcode = "uk"
        ElseIf c2selectedindex = 61 Then
            translangcode = "ur"
        ElseIf c2selectedindex = 62 Then
            translangcode = "vi"
        ElseIf c2selectedindex = 63 Then
            translangcode = "cy"
        ElseIf c2selectedindex = 64 Then
            translangcode = "yi"

        End If
        'FROM
        If c1selectedindex = 0 Then
            sourcelangcode = "af"
        ElseIf c1selectedindex = 1 Then
            sourcelangcode = "sq"
        ElseIf c1selectedindex = 2 Then
            sourcelangcode = "ar"
        ElseIf c1selectedindex = 3 Then
            sourcelangcode = "hy"
        ElseIf c1selectedindex = 4 Then
            sourcelangcode = "az"
        ElseIf c1selectedindex = 5 Then
            sourcelangcode = "eu"
        ElseIf c1selectedindex = 6 Then
            sourcelangcode = "be"
        ElseIf c1selectedindex = 7 Then
            sourcelangcode = "bn"
        ElseIf c1selectedindex = 8 Then
            sourcelangcode = "bg"
        ElseIf c1selectedindex = 9 Then
            sourcelangcode = "ca"
        ElseIf c1selectedindex = 10 Then
            sourcelangcode = "zh-CN"
        ElseIf c1selectedindex = 11 Then
            sourcelangcode = "hr"
        ElseIf c1selectedindex = 12 Then
            sourcelangcode = "cs"
        ElseIf c1selectedindex = 13 Then
            sourcelangcode = "da"
        ElseIf c1selectedindex = 14 Then
            sourcelangcode = "nl"
        ElseIf c1selectedindex = 15 Then
            sourcelangcode = "en"
        ElseIf c1selectedindex = 16 Then
            sourcelangcode = "eo"
        ElseIf c1selectedindex = 17 Then
            sourcelangcode = "et"
        ElseIf c1selectedindex = 18 Then
            sourcelangcode = "tl"
        ElseIf c1selectedindex = 19 Then
            sourcelangcode = "fi"
        ElseIf c1selectedindex = 20 Then
            sourcelangcode = "fr"
        ElseIf c1selectedindex = 21 Then
            sourcelangcode = "gl"
        ElseIf c1selectedindex = 22 Then
            sourcelangcode = "ka"
        ElseIf c1selectedindex = 23 Then
            sourcelangcode = "de"
        ElseIf c1selectedindex = 24 Then
            sourcelangcode = "el"
        ElseIf c1selectedindex = 25 Then
            sourcelangcode = "gu"
        ElseIf c1selectedindex = 26 Then
            sourcelangcode = "ht"
        ElseIf c1selectedindex = 27 Then
            sourcelangcode = "iw"
        ElseIf c1selectedindex = 28 Then
            sourcelangcode = "hi"
        ElseIf c1selectedindex = 29 Then
            sourcelangcode = "hu"
        ElseIf c1selectedindex = 30 Then
            sourcelangcode = "is"
        ElseIf c1selectedindex = 31 Then
            sourcelangcode = "id"
        ElseIf c1selectedindex = 32 Then
            sourcelangcode = "ga"
        ElseIf c1selectedindex = 33 Then
            sourcelangcode = "it"
        ElseIf c1selectedindex = 34 Then
            sourcelangcode = "ja"
        ElseIf c1selectedindex = 35 Then
            sourcelangcode = "kn"
        ElseIf c1selectedindex = 36 Then
            sourcelangcode = "ko"
        ElseIf c1selectedindex = 37 Then
            sourcelangcode = "lo"
        ElseIf c1selectedindex = 38 Then
            sourcelangcode = "la"
        ElseIf c1selectedindex = 39 Then
            sourcelangcode = "lv"
        ElseIf c1selectedindex = 40 Then
            sourcelangcode = "lt"
        ElseIf c1selectedindex = 41 Then
            sourcelangcode = "mk"
        ElseIf c1selectedindex = 42 Then
            sourcelangcode = "ms"
        ElseIf c1selectedindex = 43 Then
            sourcelangcode = "mt"
        ElseIf c1selectedindex = 44 Then
            sourcelangcode = "no"
        ElseIf c1selectedindex = 45 Then
            sourcelangcode = "fa"
        ElseIf c1selectedindex = 46 Then
            sourcelangcode = "pl"
        ElseIf c1selectedindex = 47 Then
            sourcelangcode = "pt"
        ElseIf c1selectedindex = 48 Then
            sourcelangcode = "ro"
        ElseIf c1selectedindex = 49 Then
            sourcelangcode = "ru"
        ElseIf c1selectedindex = 50 Then
            sourcelangcode = "sr"
        ElseIf c1selectedindex = 51 Then
            sourcelangcode = "sk"
        ElseIf c1selectedindex = 52 Then
            sourcelangcode = "sl"
        ElseIf c1selectedindex = 53 Then
            sourcelangcode = "es"
        ElseIf c1selectedindex = 54 Then
            sourcelangcode = "sw"
        ElseIf c1selectedindex = 55 Then
            sourcelangcode = "sv"
        ElseIf c1selectedindex = 56 Then
            sourcelangcode = "ta"
        ElseIf c1selectedindex = 57 Then
            sourcelangcode = "te"
        ElseIf c1selectedindex = 58 Then
            sourcelangcode = "th"
        ElseIf c1selectedindex = 59 Then
            sourcelangcode = "tr"
        ElseIf c1selectedindex = 60 Then
            sourcelangcode = "uk"
        ElseIf c1selectedindex = 61 Then
            sourcelangcode = "ur"
        ElseIf c1selectedindex = 62 Then
            sourcelangcode = "vi"
        ElseIf c1selectedindex = 63 Then
            sourcelangcode = "cy"
        ElseIf c1selectedindex = 64 Then
            sourcelangcode = "yi"
        ElseIf c1selectedindex = 65 Then
            ' Reached only from the source list, whose extra last item is the one source choice
            ' with no matching target code.
            sourcelangcode = "auto"

        End If
        ' The Try covers building the address; if urltotranslate is Nothing, Uri.EscapeDataString
        ' raises ArgumentNullException and control goes to the Catch.
        Try
            ' Example: source "Auto Detect" (65) and target index 15 give
            ' "...translate?sl=auto&tl=en&u=" followed by the page address, escaped as one parameter.
            newurl = "http://translate.google.com/translate?sl=" + sourcelangcode + "&tl=" + translangcode + "&u=" + Uri.EscapeDataString(urltotranslate)
            ' Setting DialogResult on a modal form also closes it. OK tells the caller newurl is
            ' ready.
            DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            ' Cancel tells the caller not to use newurl, which may still hold an earlier address.
            DialogResult = Windows.Forms.DialogResult.Cancel
            ' Shown after the result is already set to Cancel, so the caller gets Cancel once the
            ' user dismisses the message.
            MsgBox(ex.Message)
        End Try


        ' Closes on both paths, success and failure, so the caller's ShowDialog returns with
        ' whichever result was set above.
        Me.Close()
    End Sub
    Private Sub dotranslate()

    End Sub

    ''' <summary>
    ''' Keeps c1selectedindex matching the source list, including the change made by the Load
    ''' handler.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        c1selectedindex = ComboBox1.SelectedIndex
    End Sub

    ''' <summary>
    ''' Keeps c2selectedindex matching the target list; calculatelangvar reads only this copy.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        c2selectedindex = ComboBox2.SelectedIndex

    End Sub
End Class
