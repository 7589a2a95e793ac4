' Stand-in for the DriveListBox of the VB6 compatibility library, which is not to be had here:
' a drop-down list of the drives a: to z:. Mono on Linux has no drive letters; there a path such
' as e:\DezFLAGS.TXT is a file name in the working folder, so every letter can hold logs.
Namespace Global.Microsoft.VisualBasic.Compatibility.VB6

    Public Class DriveListBox
        Inherits System.Windows.Forms.ComboBox

        Public Sub New()
            DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            For Letter As Integer = AscW("a"c) To AscW("z"c)
                Items.Add(ChrW(Letter) & ":")
            Next
        End Sub

        ''' <summary>
        ''' The drive that the box shows. Read from Text: under Mono an entry picked with the
        ''' keyboard in the open drop-down leaves SelectedItem Nothing.
        ''' </summary>
        Public ReadOnly Property Drive As String
            Get
                Return Text
            End Get
        End Property

    End Class

End Namespace
