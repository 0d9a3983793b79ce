' One class, since every test uses the same setting.xml beside the test assembly.
Public Class SettingTests
    ''' <summary>
    ''' Every test reads and writes this one file beside the test assembly, so the tests depend on
    ''' its state and not just on their own objects.
    ''' </summary>
    Private ReadOnly strSettingPath As String = AppDomain.CurrentDomain.BaseDirectory & "setting.xml"

    Public Sub New()
        ' xUnit builds a new instance for each test, so each one starts with no saved setting.
        IO.File.Delete(strSettingPath)
    End Sub

    ''' <summary>
    ''' Only the input path and format vary between tests. The output and data paths stay fixed so
    ''' the assertions can compare them directly.
    ''' </summary>
    Private Shared Function NewSetting(ByVal strInput As String, ByVal strFormat As String) As Wellatro.Lookup.Setting
        Dim oSetting As New Wellatro.Lookup.Setting
        oSetting.InputFile = strInput
        oSetting.OutputFile = "/tmp/out.xml"
        oSetting.DataFile = "/tmp/data.bin"
        oSetting.Format = strFormat
        Return oSetting
    End Function

    <Fact>
    Public Sub Save_CreatesFileThenUpdatesTheOneRow()
        Dim oHexaDB As New Wellatro.HexaDB

        Assert.Equal(1, oHexaDB.addSettingXML(NewSetting("/tmp/in.csv", "CSV")))
        Dim oSaved As New DataSet
        oSaved.ReadXml(strSettingPath)
        Assert.Equal("VELVANOR", oSaved.DataSetName)
        Dim oRow As DataRow = oSaved.Tables("SETTING").Rows(0)
        ' The saved row's columns come back in the order input, output, data, format.
        Assert.Equal(New Object() {"/tmp/in.csv", "/tmp/out.xml", "/tmp/data.bin", "CSV"}, oRow.ItemArray)

        ' A second save still returns 1, and the table keeps one row with the new values, so
        ' saving replaces the row instead of adding one.
        Assert.Equal(1, oHexaDB.addSettingXML(NewSetting("/tmp/in2.txt", "XML")))
        Dim oRows As DataRowCollection = oHexaDB.getSettingXML().Tables("SETTING").Rows
        Assert.Equal(1, oRows.Count)
        Assert.Equal("/tmp/in2.txt", oRows(0)("INPUTFILE"))
        Assert.Equal("XML", oRows(0)("FORMAT"))
    End Sub

    <Fact>
    Public Sub Start_ShowsTheSavedSetting()
        Dim oHexaDB As New Wellatro.HexaDB
        oHexaDB.addSettingXML(NewSetting("/tmp/in.csv", "TAB"))

        ' Show runs the form's load, which must fill these controls from the saved file. Find with
        ' True also searches nested containers.
        Using oForm As New frmSetting
            oForm.Show()
            Assert.Equal("/tmp/in.csv", oForm.Controls.Find("txtInputFile", True)(0).Text)
            Assert.Equal("/tmp/out.xml", oForm.Controls.Find("txtOutputFile", True)(0).Text)
            Assert.Equal("/tmp/data.bin", oForm.Controls.Find("txtDataFile", True)(0).Text)
            Assert.Equal("TAB", CType(oForm.Controls.Find("cboFormat", True)(0), ComboBox).SelectedItem)
        End Using
    End Sub

    <Fact>
    Public Sub GetSetting_WithNoFileGivesEmptyTableWithFourColumns()
        ' Even with no file, the SETTING table exists with its four columns in order.
        Dim oTable As DataTable = New Wellatro.HexaDB().getSettingXML().Tables("SETTING")

        Assert.Equal(0, oTable.Rows.Count)
        Assert.Equal(New String() {"INPUTFILE", "OUTPUTFILE", "DATAFILE", "FORMAT"},
                     oTable.Columns.Cast(Of DataColumn)().Select(Function(c) c.ColumnName).ToArray())
    End Sub

    <Fact>
    Public Sub Save_OnFileWithNoSettingTableWritesTheRow()
        ' The root element matches the saved DataSetName but has no SETTING table, which the save
        ' must create.
        IO.File.WriteAllText(strSettingPath, "<VELVANOR />")
        Dim oHexaDB As New Wellatro.HexaDB

        Assert.Equal(1, oHexaDB.addSettingXML(NewSetting("/tmp/in.csv", "CSV")))
        Dim oRows As DataRowCollection = oHexaDB.getSettingXML().Tables("SETTING").Rows
        Assert.Equal(1, oRows.Count)
        Assert.Equal("/tmp/in.csv", oRows(0)("INPUTFILE"))
    End Sub
End Class
