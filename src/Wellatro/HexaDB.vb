' Saves one settings record of four strings to setting.xml beside the application and reads it
' back as a DataSet. BuildDataTable defines the SETTING table, and every read and write depends on
' its column names. getSettingXML loads the file. addSettingXML creates the file or its first row
' when either is absent, and otherwise hands off to updateSettingXML, which overwrites the first
' row in place.
Imports System.IO

Namespace Wellatro
Public Class HexaDB
    ''' <summary>
    ''' Every method uses this one path: setting.xml in the application's base directory, so the
    ''' file location does not depend on the current working directory.
    ''' </summary>
    Dim strSettingPath = System.AppDomain.CurrentDomain.BaseDirectory & "setting.xml"
    '*******************************************************
    '*          XML Based Setting Function
    '******************************************************* 
    Public Function getSettingXML() As DataSet
        Dim odbResult As New DataSet
        ' The empty SETTING table is added before reading, so a missing file still yields the four
        ' known columns, and ReadXml fills this existing table because the file's element names
        ' match its column names.
        odbResult.Tables.Add(BuildDataTable)
        'No file no result 
        If Not IO.File.Exists(strSettingPath) Then
            Return odbResult
        End If

        odbResult.ReadXml(strSettingPath)

        Return odbResult
    End Function

    Public Function addSettingXML(ByVal oSetting As Lookup.Setting) As Integer
        Dim oDS As New DataSet
        Dim oDT As New DataTable
        Dim oDSRow As DataRow

        'No custom defined file 
        'insert new one 
        If Not IO.File.Exists(strSettingPath) Then
            ' Creating the file and closing it at once releases the file handle before WriteXml
            ' opens the same path.
            File.Create(strSettingPath).Close()

            oDT = BuildDataTable()

            ' The dataset name becomes the root element that is written to the XML file.
            oDS.DataSetName = "VELVANOR"
            oDS.Tables.Add(oDT)

            oDSRow = oDS.Tables(0).NewRow
            oDSRow.Item("INPUTFILE") = oSetting.InputFile
            oDSRow.Item("OUTPUTFILE") = oSetting.OutputFile

            oDSRow.Item("DATAFILE") = oSetting.DataFile
            oDSRow.Item("FORMAT") = oSetting.Format

            oDS.Tables("SETTING").Rows.Add(oDSRow)

            oDS.WriteXml(strSettingPath)

            Return 1
        End If

        ' The file exists here; if it holds no row data, no tables are loaded, and the next branch
        ' treats that as no saved setting.
        oDS.ReadXml(strSettingPath)
        'no save setting 
        If oDS.Tables.Count = 0 Then

            oDT = BuildDataTable()
            oDS.Tables.Add(oDT)

            oDSRow = oDS.Tables(0).NewRow
            oDSRow.Item("INPUTFILE") = oSetting.InputFile
            oDSRow.Item("OUTPUTFILE") = oSetting.OutputFile

            oDSRow.Item("DATAFILE") = oSetting.DataFile
            oDSRow.Item("FORMAT") = oSetting.Format

            oDS.Tables("SETTING").Rows.Add(oDSRow)

            oDS.WriteXml(strSettingPath)

            Return 1
        End If


        ' When a table is already present, the first row is overwritten rather than a second row
        ' added; any result from the update other than 1 is returned as 0.
        If updateSettingXML(oSetting) = 1 Then
            Return 1
        Else
            Return 0
        End If


    End Function

    Public Function updateSettingXML(ByVal oSetting As Lookup.Setting) As Integer
        ' Never assigned, so it stays 0 and only the first row is updated.
        Dim iRecordIndex As Integer
        Dim oVelvaNor As New DataSet

        Try
            oVelvaNor.ReadXml(strSettingPath)

            ' With an empty table the write is skipped and the function returns its default 0;
            ' only the explicit 1 below signals success.
            If oVelvaNor.Tables(0).Rows.Count > 0 Then
                oVelvaNor.Tables("SETTING").Rows(iRecordIndex).Item("INPUTFILE") = oSetting.InputFile
                oVelvaNor.Tables("SETTING").Rows(iRecordIndex).Item("OUTPUTFILE") = oSetting.OutputFile

                oVelvaNor.Tables("SETTING").Rows(iRecordIndex).Item("DATAFILE") = oSetting.DataFile
                oVelvaNor.Tables("SETTING").Rows(iRecordIndex).Item("FORMAT") = oSetting.Format

                oVelvaNor.WriteXml(strSettingPath)

                updateSettingXML = 1
            End If
        Catch ex As Exception
            ' Errors are shown to the user instead of being thrown, so callers see only the 0
            ' return value.
            MsgBox("UpdateStore-" & ex.Message)
        Finally
            oVelvaNor.Dispose()
        End Try

    End Function


    ''' <summary>
    ''' Declared without a return type, so it returns Object, and callers add the result directly to
    ''' a DataSet. The column names must stay in step with the Item keys used by addSettingXML and
    ''' updateSettingXML.
    ''' </summary>
    Public Function BuildDataTable()
        Dim oResultTable As New DataTable("SETTING")
        Dim myInputFileColumn As New DataColumn

        'csv file setting
        myInputFileColumn.DataType = Type.GetType("System.String")
        myInputFileColumn.ColumnName = "INPUTFILE"
        oResultTable.Columns.Add(myInputFileColumn)

        Dim myOutputFileColumn As New DataColumn
        myOutputFileColumn.DataType = Type.GetType("System.String")
        myOutputFileColumn.ColumnName = "OUTPUTFILE"
        oResultTable.Columns.Add(myOutputFileColumn)

        Dim myDataFileColumn As New DataColumn
        myDataFileColumn.DataType = Type.GetType("System.String")
        myDataFileColumn.ColumnName = "DATAFILE"
        oResultTable.Columns.Add(myDataFileColumn)

        Dim myFormatColumn As New DataColumn
        myFormatColumn.DataType = Type.GetType("System.String")
        myFormatColumn.ColumnName = "FORMAT"
        oResultTable.Columns.Add(myFormatColumn)

        Return oResultTable

    End Function

End Class
End Namespace
