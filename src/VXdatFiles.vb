Imports System.IO
Public Class VXdatFiles

    Dim fFileName As String        ' Name of the file we save and retrieve
    Dim fSaveRequired As Boolean   ' Flag to indicate we have changed the file and we require it to be saved
    ''' <summary>
    ''' Holds the file's lines in read order and is indexed from zero by every accessor below; it is
    ''' filled either line by line with AddToListFordatFile or wholesale by OpenDatFile.
    ''' </summary>
    Dim fDatFile As New List(Of String)

    Sub New()
        ' Initialise the flag false
        fFileName = ""
        ' With an empty name, CreateFile and OpenDatFile both return False until DataFileName is
        ' set, because FileStream rejects an empty path and the exception is caught.
        fSaveRequired = False
    End Sub
    '------------------------------------------------------------------------------------
    ' Function to set up the INPUT Data file name
    '------------------------------------------------------------------------------------

    Public Property DataFileName() As String
        Set(ByVal Value As String)
            fFileName = Value
        End Set
        Get
            Return fFileName
        End Get
    End Property

    '------------------------------------------------------------------------------------
    ' Function to set up the flag whenever we need to save the current datafile.
    '------------------------------------------------------------------------------------

    Public Property FlagSaveRequired() As Boolean
        Set(ByVal Value As Boolean)
            ' Nothing else in this class reads or changes the flag, so the caller must set it
            ' after edits and clear it after a successful CreateFile.
            fSaveRequired = Value
        End Set
        Get
            Return fSaveRequired
        End Get
    End Property

    '-------------------------------------------------------------------------------------


    Public Default ReadOnly Property GetListLine(ByVal LineToGet As Integer) As String
        Get
            ' As the default property, instance(n) returns line n directly; an index outside the
            ' list throws rather than returning blanks.
            Return fDatFile(LineToGet)
        End Get
    End Property

    '---------------------------------------------------------------------------------------


    Public Function GetSubString(ByVal FromLine As Integer, ByVal FromPosition As Integer, ByVal LineLength As Integer) As String
        Try
            ' For line "ABCDEF", FromPosition 2 and LineLength 3 give "CDE"; if the line is too
            ' short or the line index is missing, the exception is caught and LineLength spaces
            ' come back, so fixed-width fields stay padded.
            Return fDatFile(FromLine).Substring(FromPosition, LineLength)
        Catch ex As Exception
            Return Space(LineLength)
        End Try

    End Function


    Public Function GetSubStringToEnd(ByVal FromLine As Integer, ByVal FromPosition As Integer) As String
        ' Unlike GetSubString there is no catch: a FromPosition equal to the line length returns
        ' an empty string, and one beyond it throws.
        Return fDatFile(FromLine).Substring(FromPosition)

    End Function

    '-----------------------------------------------------------------------------------------------------

    Sub clearListForDatFile()
        fDatFile.Clear()
    End Sub

    '-----------------------------------------------------------------------------------------------------


    Sub AddToListFordatFile(ByVal lineToAdd As String)
        fDatFile.Add(lineToAdd)
    End Sub

    '-----------------------------------------------------------------------------------------------------

    Sub UpdateListLine(ByVal updatedLine As String, ByVal lineToUpdate As Integer)
        ' The index must already exist in the list, and the save flag is left untouched.
        fDatFile(lineToUpdate) = updatedLine
    End Sub

    '-----------------------------------------------------------------------------------------------------
    ' Function to write the dat file from the lines held in memory
    '------------------------------------------------------------------------------------


    Public Function CreateFile() As Boolean

        Dim FilestreamCreateFile As FileStream = Nothing
        Dim StreamwriterCreateFile As StreamWriter = Nothing
        Dim ReturnValue As Boolean = True

        Dim LineCount As Integer = fDatFile.Count


        Try

            ' FileMode.Create truncates an existing file, so an empty list produces an empty file.
            FilestreamCreateFile = New FileStream(fFileName, FileMode.Create, FileAccess.Write, FileShare.ReadWrite)

            StreamwriterCreateFile = New StreamWriter(FilestreamCreateFile)

            For LinePointer = 0 To (LineCount - 1)
                StreamwriterCreateFile.WriteLine(fDatFile(LinePointer))
            Next

        Catch ex As Exception
            ' Because the file was already truncated, a failure part way through can leave it
            ' partly written.
            ReturnValue = False

        Finally
            ' Closing the writer flushes its buffered text before the stream is closed.
            If StreamwriterCreateFile IsNot Nothing Then StreamwriterCreateFile.Close()
            If FilestreamCreateFile IsNot Nothing Then FilestreamCreateFile.Close()
        End Try

        Return ReturnValue

    End Function


    Public Function OpenDatFile() As Boolean

        Dim FilestreamreadFile As FileStream = Nothing

        Dim StreamreaderReadFile As StreamReader = Nothing

        Dim ReturnValue As Boolean = True

        Try
            FilestreamreadFile = New FileStream(fFileName, FileMode.Open, FileAccess.Read)
            StreamreaderReadFile = New StreamReader(FilestreamreadFile)
            ' The clear runs only after the file opens, so a missing file keeps the previous
            ' lines, while a read error in the loop leaves the list partly filled.
            fDatFile.Clear()

            Do Until StreamreaderReadFile.EndOfStream
                ' ReadLine drops line terminators, and CreateFile adds them back with WriteLine.
                fDatFile.Add(StreamreaderReadFile.ReadLine)
            Loop

        Catch ex As Exception
            ReturnValue = False
        Finally
            If StreamreaderReadFile IsNot Nothing Then StreamreaderReadFile.Close()
            If FilestreamreadFile IsNot Nothing Then FilestreamreadFile.Close()
        End Try

        Return ReturnValue

    End Function

End Class
