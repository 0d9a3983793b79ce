''' <summary>
''' Form for editing four settings: input, output and data file paths plus a format choice. On load
''' it sets the file dialog filters, then fills the fields from the first row of the first table
''' that HexaDB.getSettingXML returns. Browse buttons put the chosen path into the matching text
''' box. Save copies the fields into a Setting object for HexaDB.addSettingXML. Load and save errors
''' show in a message box instead of propagating.
''' </summary>
Public Class frmSetting
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region

    ''' <summary>
    ''' One instance serves both loading and saving for the life of the form.
    ''' </summary>
    Private HexaDB As New Wellatro.HexaDB

    Private Sub frmSetting_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each filter is a label|pattern pair, and semicolons join several patterns, so the first
        ' entry matches all four extensions at once.
        Me.OpenFileDialog1.Filter = "All Supported Files (*.txt,*.doc,*.csv,*.rtf)|*.txt;*.doc;*.csv;*.rtf| All Files (*.*)|*.*"
        Me.SaveFileDialog1.Filter = "Text File (*.txt)|*.txt|Comma-Separated Values (*.csv)|*.csv|Extensible Markup Language (*.xml)|*.xml"
        Me.OpenFileDialog2.Filter = "Binary File (*.bin)|*.bin"

        GetSettingXML()
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        AddSettingXML()
    End Sub

    Private Sub GetSettingXML()
        Dim ds As New DataSet

        Try
            ds = HexaDB.getSettingXML()
            ' With zero rows the fields keep their designer values; a DataSet with no tables
            ' throws here and the message box reports it.
            If ds.Tables(0).Rows.Count > 0 Then
                ' A DBNull column makes CStr throw, so the fields after it stay unfilled.
                txtInputFile.Text = CStr(ds.Tables(0).Rows(0)("INPUTFILE"))
                txtOutputFile.Text = CStr(ds.Tables(0).Rows(0)("OUTPUTFILE"))
                txtDataFile.Text = CStr(ds.Tables(0).Rows(0)("DATAFILE"))
                cboFormat.SelectedItem = ds.Tables(0).Rows(0)("FORMAT")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub AddSettingXML()
        Dim mySetting As New Wellatro.Lookup.Setting
        Try
            mySetting.InputFile = txtInputFile.Text
            mySetting.OutputFile = txtOutputFile.Text
            mySetting.DataFile = txtDataFile.Text
            mySetting.Format = CStr(cboFormat.SelectedItem)

            ' Only a return of exactly 1 counts as success.
            If HexaDB.addSettingXML(mySetting) = 1 Then
                MsgBox("Save completed.")
            Else
                MsgBox("Failed to save setting.")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub btnInputFile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnInputFile.Click
        If Me.OpenFileDialog1.ShowDialog = DialogResult.OK Then
            txtInputFile.Text = Me.OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub btnOutputFile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOutputFile.Click
        ' The dialog only picks a path; nothing is written here.
        If Me.SaveFileDialog1.ShowDialog = DialogResult.OK Then
            txtOutputFile.Text = Me.SaveFileDialog1.FileName
        End If
    End Sub

    Private Sub btnDataFile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDataFile.Click
        If Me.OpenFileDialog2.ShowDialog = DialogResult.OK Then
            txtDataFile.Text = Me.OpenFileDialog2.FileName
        End If
    End Sub
End Class
