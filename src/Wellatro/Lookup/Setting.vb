' Holds the four string values that HexaDB copies, property by property, into the INPUTFILE,
' OUTPUTFILE, DATAFILE and FORMAT columns of setting.xml. Each backing field starts as an empty
' string, so a new instance saved before any property is set stores empty values rather than
' nulls.
Namespace Wellatro.Lookup
Public Class Setting

    Private m_Input_File As String = ""
    Private m_Output_File As String = ""
    Private m_Data_File As String = ""
    Private m_Format As String = ""

    Public Property InputFile() As String
        Get
            Return m_Input_File
        End Get
        Set(ByVal Value As String)
            m_Input_File = Value
        End Set
    End Property

    Public Property OutputFile() As String
        Get
            Return m_Output_File
        End Get
        Set(ByVal Value As String)
            m_Output_File = Value
        End Set
    End Property

    Public Property DataFile() As String
        Get
            Return m_Data_File
        End Get
        Set(ByVal Value As String)
            m_Data_File = Value
        End Set
    End Property

    Public Property Format() As String
        Get
            Return m_Format
        End Get
        Set(ByVal Value As String)
            m_Format = Value
        End Set
    End Property

End Class
End Namespace
