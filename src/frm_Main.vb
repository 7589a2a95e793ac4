' Turns two matching log files into one semicolon- or comma-separated export table. The export
' button reads DezFLAGS.TXT and BinFLAGS.TXT from the root of the chosen drive and walks their
' lines in lockstep, taking every Nth line. For each taken line it cuts off the leading time
' stamp, lets ReadInAnalogeWerte split the decimal line into nine shared AF fields, and picks
' single characters from the binary line. It joins the checked columns into a row in Newbox.
' MakeHeader has to run first so that the caption row sits at index 0, and ListBox_Save then
' writes every row to a fixed CSV path.
Imports Microsoft.VisualBasic.FileIO

''' <summary>
''' Each checked AF or F box adds exactly one column, in the same order, to both the caption row and
''' every data row, so captions and values line up only as long as both lists of checks are kept in
''' step.
''' </summary>
Public Class frm_Main

    ''' <summary>
    ''' Last values parsed by ReadInAnalogeWerte, read by the export loop for the current row.
    ''' </summary>
    Dim AF20_1, AF21_1, AF22_1, AF23_1, AF24_1, AF25_1, AF26_1, AF27_1, AF28_1 As String
    ''' <summary>
    ''' Offers ;, ', the double quote (Chr(34)) and , as separators, with ; selected. The step list
    ''' runs from 1 to 200 and index 0 selects 1, so by default every line is exported.
    ''' </summary>
    Private Sub frm_Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Separator.Items.Add(";")
        Separator.Items.Add("'")
        Separator.Items.Add(Chr(34))
        Separator.Items.Add(",")
        Separator.SelectedIndex = 0
        DriveListBox1.SelectedIndex = 0

        Dim i As Integer
        For i = 1 To 200
            StepSelect.Items.Add(i)
        Next
        StepSelect.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Dezbox and Binbox hold the raw lines of the two log files; Newbox collects the output rows;
    ''' NewEntry is the row being built, shared by MakeHeader and the export loop.
    ''' </summary>
    Dim Dezbox As New ListBox
    Dim Binbox As New ListBox
    Dim Newbox As New ListBox
    Dim NewEntry As String
    ''' <summary>
    ''' The form stays disabled while exporting, and every exit path turns it back on.
    ''' </summary>
    Private Sub Btn_Export_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Export.Click
        Me.Enabled = False
        Dim ServerDrive, Eintrag As String
        ServerDrive = DriveListBox1.Drive
        ' Keeps only the first two characters of the drive text, so a drive entry starting with
        ' "c:" becomes "c:\" and both files are looked up in its root.
        ServerDrive = Mid(ServerDrive, 1, 2)
        ServerDrive = ServerDrive + "\"

        Dezbox.Items.Clear()
        Binbox.Items.Clear()

        Dim Dateneintraege As Long

        If IO.File.Exists(ServerDrive + "DezFLAGS.TXT") = False Or IO.File.Exists(ServerDrive + "BinFLAGS.TXT") = False Then
            Me.Enabled = True
            MsgBox("Log Dateien nicht gefunden. Richtiges Laufwerk gewählt ???", MsgBoxStyle.Critical, "Fehler")
            Exit Sub
        Else
            Dezbox.Items.AddRange(IO.File.ReadAllLines(ServerDrive + "DezFLAGS.TXT"))
            Binbox.Items.AddRange(IO.File.ReadAllLines(ServerDrive + "BinFLAGS.TXT"))
        End If
        If Dezbox.Items.Count = 0 Then
            Me.Enabled = True
            MsgBox("In den Log Dateien wurden keine Daten gefunden !", MsgBoxStyle.Critical, "Fehler")
            Exit Sub
        End If
        ' The form is enabled just for the message box and then disabled again, because the export
        ' goes on.
        If Dezbox.Items.Count <> Binbox.Items.Count Then
            Me.Enabled = True
            MsgBox("Log Dateien verschieden gross. Nehme die Einträge von der Kleinsten Datei.", MsgBoxStyle.Information, "Dateien Unterschied")
            Me.Enabled = False
        End If
        ' Only as many lines as the shorter file has are exported; for example, 100 decimal lines
        ' and 98 binary lines give 98.
        If Dezbox.Items.Count < Binbox.Items.Count Then
            Dateneintraege = Dezbox.Items.Count
        Else
            Dateneintraege = Binbox.Items.Count
        End If

        ' MakeHeader clears Newbox before adding the caption row, so rows left over from an
        ' earlier export are dropped.
        MakeHeader()
        Dezbox.SelectedIndex = 0
        Binbox.SelectedIndex = 0
        Lbl_Status.Text = ""

        For i As Long = 0 To Dateneintraege - 1 Step StepSelect.SelectedItem
            Lbl_Status.Text = "Exportiere " + CStr(i) + " von " + CStr(Dateneintraege) + " = " + FormatNumber(i / (Dateneintraege / 100), 2) + "%"
            NewEntry = ""
            Dezbox.SelectedIndex = i
            Binbox.SelectedIndex = i
            ' The first 19 characters of a decimal line are taken as the time stamp column.
            If ZeitExportieren.Checked = True Then NewEntry = Mid(Dezbox.SelectedItem, 1, 19) & Separator.SelectedItem
            Eintrag = Dezbox.SelectedItem
            ' Drops the 19 time stamp characters plus the separator after them; a line cut off
            ' within them leaves an empty text.
            Eintrag = Mid(Eintrag, 21)
            ' Writing the stripped text back into the list removes the selected item, so the
            ' selection is set again afterwards to make SelectedItem return the new text.
            Dezbox.Items.RemoveAt(i)
            Dezbox.Items.Insert(i, Eintrag)
            Dezbox.SelectedIndex = i
            Eintrag = Binbox.SelectedItem
            Eintrag = Mid(Eintrag, 21)
            Binbox.Items.RemoveAt(i)
            Binbox.Items.Insert(i, Eintrag)
            Binbox.SelectedIndex = i

            ' Must run before the AF appends below, because they read the fields this call sets.
            ReadInAnalogeWerte(Dezbox.SelectedItem)
            If AF20.Checked = True Then NewEntry = NewEntry + AF20_1 & Separator.SelectedItem
            If AF21.Checked = True Then NewEntry = NewEntry + AF21_1 & Separator.SelectedItem
            If AF22.Checked = True Then NewEntry = NewEntry + AF22_1 & Separator.SelectedItem
            If AF23.Checked = True Then NewEntry = NewEntry + AF23_1 & Separator.SelectedItem
            If AF24.Checked = True Then NewEntry = NewEntry + AF24_1 & Separator.SelectedItem
            If AF25.Checked = True Then NewEntry = NewEntry + AF25_1 & Separator.SelectedItem
            If AF26.Checked = True Then NewEntry = NewEntry + AF26_1 & Separator.SelectedItem
            If AF27.Checked = True Then NewEntry = NewEntry + AF27_1 & Separator.SelectedItem
            If AF28.Checked = True Then NewEntry = NewEntry + AF28_1 & Separator.SelectedItem
            ' F20 to F45 take characters 1 to 26 of the stripped binary line. A line shorter than
            ' that gives an empty text, so the column stays in place with only its separator.
            If F20.Checked = True Then NewEntry = NewEntry + Mid(Binbox.SelectedItem, 1, 1) & Separator.SelectedItem
            If F21.Checked = True Then NewEntry = NewEntry + Mid(Binbox.SelectedItem, 2, 1) & Separator.SelectedItem
            If F22.Checked = True Then NewEntry = NewEntry + Mid(Binbox.SelectedItem, 3, 1) & Separator.SelectedItem
            If F23.Checked = True Then NewEntry = NewEntry + Mid(Binbox.SelectedItem, 4, 1) & Separator.SelectedItem
            If F24.Checked = True Then NewEntry = NewEntry + Mid(Binbox.SelectedItem, 5, 1) & Separator.SelectedItem
            If F25.Checked = True Then NewEntry = NewEntry + Mid(Binbox.SelectedItem, 6, 1) & Separator.SelectedItem
            If F26.Checked = True Then NewEntry = NewEntry + Mid(Binbox.SelectedItem, 7, 1) & Separator.SelectedItem
            If F27.Checked = True Then NewEntry = NewEntry + Mid(Binbox.SelectedItem, 8, 1) & Separator.SelectedItem
            If F28.Checked = True Then NewEntry = NewEntry + Mid(Binbox.SelectedItem, 9, 1) & Separator.SelectedItem
            If F29.Checked = True Then NewEntry = NewEntry + Mid(Binbox.SelectedItem, 10, 1) & Separator.SelectedItem
            If F30.Checked = True Then NewEntry = NewEntry + Mid(Binbox.SelectedItem, 11, 1) & Separator.SelectedItem
            If F31.Checked = True Then NewEntry = NewEntry + Mid(Binbox.SelectedItem, 12, 1) & Separator.SelectedItem
            If F32.Checked = True Then NewEntry = NewEntry + Mid(Binbox.SelectedItem, 13, 1) & Separator.SelectedItem
            If F33.Checked = True Then NewEntry = NewEntry + Mid(Binbox.SelectedItem, 14, 1) & Separator.SelectedItem
            If F34.Checked = True Then NewEntry = NewEntry + Mid(Binbox.SelectedItem, 15, 1) & Separator.SelectedItem
            If F35.Checked = True Then NewEntry = NewEntry + Mid(Binbox.SelectedItem, 16, 1) & Separator.SelectedItem
            If F36.Checked = True Then NewEntry = NewEntry + Mid(Binbox.SelectedItem, 17, 1) & Separator.SelectedItem
            If F37.Checked = True Then NewEntry = NewEntry + Mid(Binbox.SelectedItem, 18, 1) & Separator.SelectedItem
            If F38.Checked = True Then NewEntry = NewEntry + Mid(Binbox.SelectedItem, 19, 1) & Separator.SelectedItem
            If F39.Checked = True Then NewEntry = NewEntry + Mid(Binbox.SelectedItem, 20, 1) & Separator.SelectedItem
            If F40.Checked = True Then NewEntry = NewEntry + Mid(Binbox.SelectedItem, 21, 1) & Separator.SelectedItem
            If F41.Checked = True Then NewEntry = NewEntry + Mid(Binbox.SelectedItem, 22, 1) & Separator.SelectedItem
            If F42.Checked = True Then NewEntry = NewEntry + Mid(Binbox.SelectedItem, 23, 1) & Separator.SelectedItem
            If F43.Checked = True Then NewEntry = NewEntry + Mid(Binbox.SelectedItem, 24, 1) & Separator.SelectedItem
            If F44.Checked = True Then NewEntry = NewEntry + Mid(Binbox.SelectedItem, 25, 1) & Separator.SelectedItem
            If F45.Checked = True Then NewEntry = NewEntry + Mid(Binbox.SelectedItem, 26, 1) & Separator.SelectedItem
            ' Every column appends a separator, so each row, like the caption row, ends with one.
            Newbox.Items.Add(NewEntry)
            Newbox.SelectedIndex = Newbox.Items.Count - 1
            ' DoEvents lets the status label repaint during a long export.
            My.Application.DoEvents()
        Next
        Me.Enabled = True
        Lbl_Status.Text = ""
        ' The caption row comes first, followed by one line per exported entry; StreamWriter
        ' replaces any file already at this path.
        ListBox_Save(Newbox, "C:\Auswertung Hydrothyr 5.csv")
        MsgBox("Daten unter 'C:\Auswertung Hydrothyr 5.csv' gespeichert.", MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' Splits one decimal log line into the nine analog fields AF20_1 to AF28_1; the return value
    ''' carries nothing. Every scan stops only at a ';', so one is appended for each of the eight;
    ''' in a short line, such as a cut-off last record, the missing fields then read 0.
    ''' </summary>
    Private Function ReadInAnalogeWerte(ByVal Werte As String)
        Dim i As Integer
        Dim WerteALT As String
        WerteALT = Werte & StrDup(8, ";")

        ' Finds the position i of the first ';'. For "12.5;3;..." i is 5, and Mid(1, 4) gives
        ' "12.5". For an empty field such as ";..." i is 1, the text is empty and Val gives 0.
        Do
            i = i + 1
            My.Application.DoEvents()
        Loop Until Mid(WerteALT, i, 1) = ";"
        ' Val reads the leading number with '.' as the decimal mark and stops at the first
        ' character it cannot use.
        AF20_1 = Val(Mid(WerteALT, 1, i - 1))
        AF20_1 = CorrectNumber(AF20_1)
        ' Drops the field and its ';'. For example, a 20-character text with i = 5 keeps its last
        ' 15 characters, so the next scan starts at the following field.
        WerteALT = Microsoft.VisualBasic.Right(WerteALT, Len(WerteALT) - i)
        i = 0
        Do
            i = i + 1
            My.Application.DoEvents()
        Loop Until Mid(WerteALT, i, 1) = ";"
        AF21_1 = Val(Mid(WerteALT, 1, i - 1))
        AF21_1 = CorrectNumber(AF21_1)
        WerteALT = Microsoft.VisualBasic.Right(WerteALT, Len(WerteALT) - i)
        i = 0
        Do
            i = i + 1
            My.Application.DoEvents()
        Loop Until Mid(WerteALT, i, 1) = ";"
        AF22_1 = Val(Mid(WerteALT, 1, i - 1))
        AF22_1 = CorrectNumber(AF22_1)
        WerteALT = Microsoft.VisualBasic.Right(WerteALT, Len(WerteALT) - i)

        i = 0
        Do
            i = i + 1
            My.Application.DoEvents()
        Loop Until Mid(WerteALT, i, 1) = ";"
        AF23_1 = Val(Mid(WerteALT, 1, i - 1))
        AF23_1 = CorrectNumber(AF23_1)
        WerteALT = Microsoft.VisualBasic.Right(WerteALT, Len(WerteALT) - i)

        i = 0
        Do
            i = i + 1
            My.Application.DoEvents()
        Loop Until Mid(WerteALT, i, 1) = ";"
        AF24_1 = Val(Mid(WerteALT, 1, i - 1))
        AF24_1 = CorrectNumber(AF24_1)
        WerteALT = Microsoft.VisualBasic.Right(WerteALT, Len(WerteALT) - i)

        i = 0
        Do
            i = i + 1
            My.Application.DoEvents()
        Loop Until Mid(WerteALT, i, 1) = ";"
        AF25_1 = Val(Mid(WerteALT, 1, i - 1))
        AF25_1 = CorrectNumber(AF25_1)
        WerteALT = Microsoft.VisualBasic.Right(WerteALT, Len(WerteALT) - i)

        i = 0
        Do
            i = i + 1
            My.Application.DoEvents()
        Loop Until Mid(WerteALT, i, 1) = ";"
        AF26_1 = Val(Mid(WerteALT, 1, i - 1))
        AF26_1 = CorrectNumber(AF26_1)
        WerteALT = Microsoft.VisualBasic.Right(WerteALT, Len(WerteALT) - i)

        i = 0
        Do
            i = i + 1
            My.Application.DoEvents()
        Loop Until Mid(WerteALT, i, 1) = ";"
        AF27_1 = Val(Mid(WerteALT, 1, i - 1))
        AF27_1 = CorrectNumber(AF27_1)
        WerteALT = Microsoft.VisualBasic.Right(WerteALT, Len(WerteALT) - i)

        ' The ninth field takes the rest of the line; Val stops at the ';' appended after it.
        AF28_1 = Val(WerteALT)
        AF28_1 = CorrectNumber(AF28_1)
        ' The caller ignores this value; the results are in the AF fields.
        Return 0
    End Function

    ''' <summary>
    ''' Builds the caption row from the texts of the checked boxes, under the same conditions and in
    ''' the same order as the rows built in the export loop. It clears Newbox so this row is always
    ''' at index 0.
    ''' </summary>
    Sub MakeHeader()
        Newbox.Items.Clear()
        NewEntry = ""
        If ZeitExportieren.Checked = True Then NewEntry = NewEntry + "Datum und Zeit" & Separator.SelectedItem
        If AF20.Checked = True Then NewEntry = NewEntry + AF20.Text & Separator.SelectedItem
        If AF21.Checked = True Then NewEntry = NewEntry + AF21.Text & Separator.SelectedItem
        If AF22.Checked = True Then NewEntry = NewEntry + AF22.Text & Separator.SelectedItem
        If AF23.Checked = True Then NewEntry = NewEntry + AF23.Text & Separator.SelectedItem
        If AF24.Checked = True Then NewEntry = NewEntry + AF24.Text & Separator.SelectedItem
        If AF25.Checked = True Then NewEntry = NewEntry + AF25.Text & Separator.SelectedItem
        If AF26.Checked = True Then NewEntry = NewEntry + AF26.Text & Separator.SelectedItem
        If AF27.Checked = True Then NewEntry = NewEntry + AF27.Text & Separator.SelectedItem
        If AF28.Checked = True Then NewEntry = NewEntry + AF28.Text & Separator.SelectedItem
        If F20.Checked = True Then NewEntry = NewEntry + F20.Text & Separator.SelectedItem
        If F21.Checked = True Then NewEntry = NewEntry + F21.Text & Separator.SelectedItem
        If F22.Checked = True Then NewEntry = NewEntry + F22.Text & Separator.SelectedItem
        If F23.Checked = True Then NewEntry = NewEntry + F23.Text & Separator.SelectedItem
        If F24.Checked = True Then NewEntry = NewEntry + F24.Text & Separator.SelectedItem
        If F25.Checked = True Then NewEntry = NewEntry + F25.Text & Separator.SelectedItem
        If F26.Checked = True Then NewEntry = NewEntry + F26.Text & Separator.SelectedItem
        If F27.Checked = True Then NewEntry = NewEntry + F27.Text & Separator.SelectedItem
        If F28.Checked = True Then NewEntry = NewEntry + F28.Text & Separator.SelectedItem
        If F29.Checked = True Then NewEntry = NewEntry + F29.Text & Separator.SelectedItem
        If F30.Checked = True Then NewEntry = NewEntry + F30.Text & Separator.SelectedItem
        If F31.Checked = True Then NewEntry = NewEntry + F31.Text & Separator.SelectedItem
        If F32.Checked = True Then NewEntry = NewEntry + F32.Text & Separator.SelectedItem
        If F33.Checked = True Then NewEntry = NewEntry + F33.Text & Separator.SelectedItem
        If F34.Checked = True Then NewEntry = NewEntry + F34.Text & Separator.SelectedItem
        If F35.Checked = True Then NewEntry = NewEntry + F35.Text & Separator.SelectedItem
        If F36.Checked = True Then NewEntry = NewEntry + F36.Text & Separator.SelectedItem
        If F37.Checked = True Then NewEntry = NewEntry + F37.Text & Separator.SelectedItem
        If F38.Checked = True Then NewEntry = NewEntry + F38.Text & Separator.SelectedItem
        If F39.Checked = True Then NewEntry = NewEntry + F39.Text & Separator.SelectedItem
        If F40.Checked = True Then NewEntry = NewEntry + F40.Text & Separator.SelectedItem
        If F41.Checked = True Then NewEntry = NewEntry + F41.Text & Separator.SelectedItem
        If F42.Checked = True Then NewEntry = NewEntry + F42.Text & Separator.SelectedItem
        If F43.Checked = True Then NewEntry = NewEntry + F43.Text & Separator.SelectedItem
        If F44.Checked = True Then NewEntry = NewEntry + F44.Text & Separator.SelectedItem
        If F45.Checked = True Then NewEntry = NewEntry + F45.Text & Separator.SelectedItem
        Newbox.Items.Add(NewEntry)
        Newbox.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Values up to 3276.7 are returned unchanged. Larger ones are multiplied by 10, written in
    ''' binary, bit-inverted and turned negative. For example, 6552.6 becomes 65526, which is
    ''' 1111111111110110; inverted this is 1001 = 9, giving -0.9 - 0.1 = -1.0. Likewise, 6553.5
    ''' becomes 65535, which inverts to 0 and gives -0.1.
    ''' </summary>
    Function CorrectNumber(ByRef Analogflag As String) As String
        Dim newnumber As Double
        ' The text is converted to Double with the current culture, so the '.' is swapped for ','
        ' first; 12.5 thus arrives as "12,5".
        newnumber = Replace(Analogflag, ".", ",")
        If newnumber > 3276.7 Then
            newnumber = newnumber * 10
            Dim BinCode As String
            ' The Double is converted to Integer at this call. The binary text has no leading
            ' zeros, so the number of bits that get inverted depends on the value; any value from
            ' 32768 to 65535 gives 16 bits.
            BinCode = Decimal2Binary(newnumber)
            BinCode = InvertString(BinCode)
            Dim Dezimalcode As Double
            Dezimalcode = Binary2Decimal(BinCode)
            Return Dezimalcode / 10 * -1 - 0.1
        Else
            Return newnumber
        End If
    End Function

    ''' <summary>
    ''' Turns every "1" into "0" and any other character into "1"; an empty text gives an empty
    ''' result.
    ''' </summary>
    Function InvertString(ByVal String1 As String) As String
        Dim tempString As String = ""
        For i As Integer = 1 To Len(String1)
            If Mid(String1, i, 1) = "1" Then
                tempString = tempString + "0"
            Else
                tempString = tempString + "1"
            End If
            My.Application.DoEvents()
        Next
        Return tempString
    End Function
    ''' <summary>
    ''' Returns the base-2 digits without leading zeros, for example 9 gives "1001".
    ''' </summary>
    Public Function Decimal2Binary(ByVal Dec As Integer) As String
        Return Convert.ToString(Dec, 2)
    End Function

    ''' <summary>
    ''' Shifts the total left by one bit and adds each digit in turn, so "1001" goes 1, 2, 4, 9. Any
    ''' character that is not a digit makes Integer.Parse throw.
    ''' </summary>
    Public Function Binary2Decimal(ByVal Bin As String) As Integer
        Dim value As Integer
        For i As Integer = 0 To Bin.Length - 1
            value = (value << 1) + Integer.Parse(Bin.Substring(i, 1))
            My.Application.DoEvents()
        Next
        Return value
    End Function

    ''' <summary>
    ''' Writes each item on its own line through its text form, in list order.
    ''' </summary>
    Sub ListBox_Save(ByVal ListBox As ListBox, ByVal sFile As String)
        Dim oWriter As New System.IO.StreamWriter(sFile)
        For i As Long = 0 To ListBox.Items.Count - 1
            oWriter.WriteLine(ListBox.Items.Item(i))
        Next
        oWriter.Close()
    End Sub

End Class
