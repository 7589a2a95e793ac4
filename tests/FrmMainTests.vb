''' <summary>
''' Runs frm_Main as the program does: shown, with the logs as files named e:\… in a working
''' folder of its own (Mono keeps such a path as one file name), under a German culture.
''' </summary>
Public Class FrmMainTests
    Implements IDisposable

    ''' <summary>
    ''' Each test instance gets its own random folder, so the e:\ log files and the CSV of one test
    ''' never meet those of another.
    ''' </summary>
    Private ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly Main As frm_Main
    Private Const Csv As String = "C:\Auswertung Hydrothyr 5.csv"

    Public Sub New()
        Directory.CreateDirectory(Folder)
        ' Setting the working folder makes the e:\ and C:\ names used below land as plain file
        ' names inside Folder.
        Environment.CurrentDirectory = Folder
        ' The German culture is why the expected CSV rows show decimal commas, such as 45,3 from
        ' the log's 45.3.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
        Main = New frm_Main()
        ' Show raises the form's Load event before any test touches the controls.
        Main.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Main.Close()
        ' Folder stops being the working folder before it is deleted, together with the logs and
        ' the CSV.
        Environment.CurrentDirectory = Path.GetTempPath()
        Directory.Delete(Folder, True)
    End Sub

    Private Function Find(Of T As Control)(Name As String) As T
        ' Searches nested controls too and takes the first match; an unknown name throws
        ' IndexOutOfRangeException.
        Return DirectCast(Main.Controls.Find(Name, True)(0), T)
    End Function

    ''' <summary>
    ''' Writes both logs on drive e: and picks e: in the drive list.
    ''' </summary>
    Private Sub WriteLogs(Dez As String(), Bin As String())
        File.WriteAllLines("e:\DezFLAGS.TXT", Dez)
        File.WriteAllLines("e:\BinFLAGS.TXT", Bin)
        ' The drive list holds a: to z: in order, so index 4 is e:.
        Find(Of ComboBox)("DriveListBox1").SelectedIndex = 4
    End Sub

    ''' <summary>
    ''' Clicks Exportieren and closes each message box it shows; returns their captions.
    ''' </summary>
    Private Function Export() As List(Of String)
        Dim Captions As New List(Of String)
        ' This Windows Forms timer ticks on the UI thread, so it still runs while PerformClick
        ' waits in a message box's modal loop.
        Dim Closer As New Timer With {.Interval = 50}
        AddHandler Closer.Tick,
            Sub()
                ' The open forms are copied first, because closing a form changes
                ' Application.OpenForms during the loop.
                For Each Box As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                    ' Any open form other than Main counts as a message box, and its caption is
                    ' kept in the order the boxes appeared.
                    If Box IsNot Main Then
                        Captions.Add(Box.Text)
                        Box.Close()
                    End If
                Next
            End Sub
        Closer.Start()
        Find(Of Button)("Btn_Export").PerformClick()
        ' The timer stops once the click returns, so it cannot close forms opened later in the
        ' test.
        Closer.Stop()
        Return Captions
    End Function

    <Fact>
    Public Sub LoadFillsTheChoices()
        Dim Separator = Find(Of ComboBox)("Separator")
        Assert.Equal({";", "'", """", ","}, From Item In Separator.Items Select CStr(Item))
        Assert.Equal(";", Separator.SelectedItem)
        Dim StepSelect = Find(Of ComboBox)("StepSelect")
        Assert.Equal(Enumerable.Range(1, 200), StepSelect.Items.Cast(Of Integer)())
        Assert.Equal(1, StepSelect.SelectedItem)
        Assert.Equal("a:", Find(Of ComboBox)("DriveListBox1").Text)
    End Sub

    <Fact>
    Public Sub ExportWritesTheTickedColumnsAsTheFormSays()
        ' The last log lines are cut off mid-value; in the expected rows the values they lack come
        ' out as 0.
        WriteLogs({"16.12.2026 10:00:00;45.3;60.1;0.2;21.5;3.3;1.2;6538.7;5.2;2.9",
                   "16.12.2026 10:01:00;45.4;60.2;0.3;21.6;3.4;1.3;8.1;5.3;2.8",
                   "16.12.2026 10:02:00;3276.7;60.3;0.4;21.7;3.5;1.4;6553.4;5.4;2.7",
                   "16.12.2026 10:03:00;45.6;60.4;0.",
                   "16.12.2026 10:0"},
                  {"16.12.2026 10:00:00;00000000000000010000000000",
                   "16.12.2026 10:01:00;11111111111111101111111111",
                   "16.12.2026 10:02:00;00000000000000010000000001",
                   "16.12.2026 10:03:00;00000000000000010000000000",
                   "16.12.2026 10:0"})

        Export()
        Assert.Equal({"Datum und Zeit;rH Innen;aH Innen;aH Aussen;R1 Relaisausgang;",
                      "16.12.2026 10:00:00;45,3;-14,9;5,2;1;",
                      "16.12.2026 10:01:00;45,4;8,1;5,3;0;",
                      "16.12.2026 10:02:00;3276,7;-0,2;5,4;1;",
                      "16.12.2026 10:03:00;45,6;0;0;1;",
                      "16.12.2026 10:0;0;0;0;;"}, File.ReadAllLines(Csv))

        ' With index 1, the step is 2 and the separator is ', so of the five records only the
        ' first, third and fifth are written.
        Find(Of ComboBox)("StepSelect").SelectedIndex = 1
        Find(Of ComboBox)("Separator").SelectedIndex = 1
        Find(Of CheckBox)("ZeitExportieren").Checked = False
        Export()
        Assert.Equal({"rH Innen'aH Innen'aH Aussen'R1 Relaisausgang'",
                      "45,3'-14,9'5,2'1'",
                      "3276,7'-0,2'5,4'1'",
                      "0'0'0''"}, File.ReadAllLines(Csv))
    End Sub

    <Fact>
    Public Sub MissingOrEmptyLogsGiveAnErrorAndNoCsv()
        ' The e: drive is picked before any log exists, so the export finds no files.
        Find(Of ComboBox)("DriveListBox1").SelectedIndex = 4
        Assert.Equal({"Fehler"}, Export())
        Assert.False(File.Exists(Csv))

        WriteLogs({}, {})
        Assert.Equal({"Fehler"}, Export())
        Assert.False(File.Exists(Csv))
    End Sub

    <Fact>
    Public Sub LogsOfDifferentLengthExportAsManyRowsAsTheShorter()
        WriteLogs({"16.12.2026 10:00:00;45.3;60.1;0.2;21.5;3.3;1.2;8.0;5.2;2.9",
                   "16.12.2026 10:01:00;45.4;60.2;0.3;21.6;3.4;1.3;8.1;5.3;2.8"},
                  {"16.12.2026 10:00:00;00000000000000010000000000"})

        ' The boxes' captions are kept in order, so First is the one shown before any other; the
        ' CSV then holds the header and one row for the single binary record.
        Assert.Equal("Dateien Unterschied", Export().First())
        Assert.Equal({"Datum und Zeit;rH Innen;aH Innen;aH Aussen;R1 Relaisausgang;",
                      "16.12.2026 10:00:00;45,3;8;5,2;1;"}, File.ReadAllLines(Csv))
    End Sub

End Class
