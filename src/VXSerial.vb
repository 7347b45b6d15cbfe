''' <summary>
''' Tracks one serial-attached device: the COM ports found, whether a unit is online, its type, a
''' status line, and the bytes received from it. The portsList getter must be read before
''' CheckPorts, because only that getter fills the port list that CheckPorts walks. Each port is
''' probed by checkSelectedPort through the shared mainForm.VXSerialPort, which stays open once a
''' unit answers. Around that sit the frame codecs: packed two-digit phone numbers ended by a C
''' nibble, strings padded with 192, a one-byte sum checksum over 19 bytes, and two-byte memory
''' offsets. SendString writes 20-byte frames, and WaitForAck waits for a single "P" reply.
''' </summary>
Public Class VXSerial
    Private fOnline As Boolean = False
    ''' <summary>
    ''' Filled only by the portsList getter; CheckPorts reads it without rescanning.
    ''' </summary>
    Private fListPorts As New List(Of String)
    Private fStatus As String = ""
    ''' <summary>
    ''' Grows one byte per AddSerialRec call until ClearSerialRec empties it; GetSerialRec,
    ''' CheckChecksum and GetTeleAsString all read this same list, and ReceivedBytes hands the list
    ''' itself to callers.
    ''' </summary>
    Private fReceivedBytes As New List(Of Byte)
    ''' <summary>
    ''' Set to 3 by WaitForAck, whose wait loop ends on timeout only when something lowers this
    ''' value to 0.
    ''' </summary>
    Private fSerialTimeout As Integer
    ''' <summary>
    ''' Keeps "VX1" until checkSelectedPort recognises a reply and sets the type.
    ''' </summary>
    Private fDeviceType As String = "VX1"
    Public Property DeviceType() As String
        Get
            Return fDeviceType
        End Get
        Set(ByVal value As String)
            fDeviceType = value
        End Set
    End Property
    Public Property SerialTimeout() As Integer
        Get
            Return fSerialTimeout
        End Get
        Set(ByVal value As Integer)
            fSerialTimeout = value
        End Set
    End Property
    Public ReadOnly Property ReceivedBytes() As List(Of Byte)
        Get
            Return fReceivedBytes
        End Get
    End Property
    Public Property OnlineStatus() As Boolean
        Get
            Return fOnline
        End Get
        Set(ByVal value As Boolean)
            fOnline = value
        End Set
    End Property

    Public ReadOnly Property GetTeleAsString() As String
        Get
            ' Decodes the whole receive buffer from index 1, so byte 0 never reaches the number.
            Return DecodeTeleNo(fReceivedBytes)
        End Get
    End Property

    ''' <summary>
    ''' Updates the current status of the serial device
    ''' </summary>
    Public Property InfoStatus() As String
        Get
            Return fStatus
        End Get
        Set(ByVal value As String)
            fStatus = value
        End Set
    End Property

    ''' <summary>
    ''' Scans the PC for all available COM ports and add returns the results as a list 
    ''' </summary>
    ''' <returns>List(Of String)</returns>
    Public ReadOnly Property portsList() As List(Of String)
        Get
            ' Reading this property has side effects: the port list is rebuilt from the current
            ' system scan, and the unit is marked offline.
            Dim newListPorts() As String = System.IO.Ports.SerialPort.GetPortNames
            fListPorts.Clear()
            For Each port As String In newListPorts
                fListPorts.Add(port)
            Next
            fOnline = False
            Return (fListPorts)
        End Get
    End Property

    ''' <summary>
    ''' Updates the list of received bytes with the newest serial byte received
    ''' </summary>
    Public Function AddSerialRec(ByVal newByteRec As Byte) As Boolean
        fReceivedBytes.Add(newByteRec)
        ' The result is False on every call, so it carries no information.
        Return False
    End Function

    ''' <summary>
    ''' Gets a byte on the list of received bytes
    ''' </summary>
    Public Function GetSerialRec(ByVal byteToGet As Integer) As Integer
        ' Any index at or past the end gives 9999, a value no byte can hold, so callers can tell a
        ' missing byte from data. A negative index also passes this test and makes the list lookup
        ' throw.
        If byteToGet <= fReceivedBytes.Count - 1 Then
            Return fReceivedBytes(byteToGet)
        Else
            Return 9999
        End If
    End Function

    ''' <summary>
    ''' Clears the current list of received bytes
    ''' </summary>
    Public Sub ClearSerialRec()
        fReceivedBytes.Clear()
    End Sub

    ''' <summary>
    ''' Changes the behavior of the serial port
    ''' </summary>
    Public Sub SetSerialPort(ByVal Setting As String)
        Try
            ' Any other Setting is ignored. A threshold of 4500 holds back the DataReceived event
            ' until that many bytes are buffered, and a threshold of 1 raises it again for each
            ' byte.
            Select Case Setting
                Case "LocalReceive"
                    mainForm.VXSerialPort.ReceivedBytesThreshold = 4500
                Case "ResetReceive"
                    mainForm.VXSerialPort.ReceivedBytesThreshold = 1
            End Select
        Catch ex As NotImplementedException
            ' Mono's SerialPort has no receive threshold (nor DataReceived events): the link stays up.
        Catch ex As Exception
            ' Any other failure, such as a closed port, marks the unit offline.
            OnlineStatus = False
        End Try
    End Sub

    Public Sub CheckPorts()
        Dim startFresh As Boolean = False
        ' The loop body runs at most once, since startFresh is set after one pass. If fOnline is
        ' already True, no port is probed, and an empty port list probes nothing.
        Do Until fOnline = True Or startFresh = True
            For i As Integer = 0 To fListPorts.Count - 1
                Dim Port As String = fListPorts(i)
                checkSelectedPort(Port)
                ' checkSelectedPort leaves the matching port open, so stopping here keeps that
                ' connection.
                If fOnline = True Then Exit For
            Next
            startFresh = True
        Loop
    End Sub

    Public Sub checkSelectedPort(ByVal port As String)
        '--- close port if it's open
        Dim portResponse As String
        ' SerialPort does not allow PortName to change while the port is open, so any previous
        ' probe is closed first. A failed close is ignored.
        If mainForm.VXSerialPort.IsOpen Then
            Try
                mainForm.VXSerialPort.Close()
            Catch ex As Exception
            End Try
        End If

        mainForm.VXSerialPort.PortName = port
        fStatus = "Checking " & port & " Please wait..."
        ' Shows the status before the probe blocks this thread for about half a second.
        mainForm.updateView()

        Try
            mainForm.VXSerialPort.Open()
            ' "C" plus 19 "?" characters makes 20 bytes, the same frame length that SendString
            ' writes, sent with the same 3 ms spacing.
            mainForm.VXSerialPort.Write("C")
            For i = 0 To 18
                System.Threading.Thread.Sleep(3)
                mainForm.VXSerialPort.Write("?")
            Next
            ' Whatever has arrived after this 500 ms wait is taken as the whole reply. Later bytes
            ' are left in the buffer.
            System.Threading.Thread.Sleep(500)
            If mainForm.VXSerialPort.BytesToRead > 0 Then
                portResponse = mainForm.VXSerialPort.ReadExisting
                ' Only the first three characters matter. Any other reply leaves fOnline False,
                ' and the port is then closed below.
                Select Case Left(portResponse, 3)
                    Case "VX1"
                        fOnline = True
                        fDeviceType = "VX1"
                        fStatus = "Fenmenex functional GSM device found on " & port
                        mainForm.ChangeView()
                        mainForm.updateView()
                    Case "VX2"
                        fOnline = True
                        fDeviceType = "VX2"
                        fStatus = "Fenmenex digital GSM device found on " & port
                        mainForm.ChangeView()
                        mainForm.updateView()
                    Case "VX3"
                        fOnline = True
                        fDeviceType = "VX3"
                        fStatus = "Fenmenex functional GSM device found on " & port
                        mainForm.ChangeView()
                        mainForm.updateView()
                End Select
            End If
            ' No unit answered on this port: it is closed again for other programs.
            If Not fOnline Then mainForm.VXSerialPort.Close()
        Catch ex As Exception
            ' Any error during the probe, for example a port held by another program, closes the
            ' port and leaves fOnline as it was.
            If mainForm.VXSerialPort.IsOpen Then
                Try
                    mainForm.VXSerialPort.Close()
                Catch exe As Exception
                End Try
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Decode a telephone number from its encoded bytes, usually from byte 2 to 5 (telephone numbers are 8 digits strings
    ''' </summary>
    ''' <returns>telephone number</returns>
    Public Function DecodeTeleNo(ByVal encodedTele As List(Of Byte)) As String
        ' Each byte packs two decimal digits, high nibble first, and a C nibble ends the number.
        ' Example: bytes (x, &H12, &H34, &H5C) give "12" and "34", then "5", and the C stops the
        ' loop: "12345". With no C the loop runs to the end of the list.
        Dim Tele As String = ""
        Dim i As Integer
        Dim EndOfTele As Boolean = False
        i = 1
        Do While Not EndOfTele And i <= encodedTele.Count - 1
            ' A hex length of 1 means a value below 16, whose high nibble is 0.
            If Hex(encodedTele(i)).Length = 1 Then
                Tele = Tele & "0"
                ' For bytes 0 to 9, the decimal ToString equals the single hex digit, so byte 7
                ' yields "07". Byte 12 (&H0C) appends only the "0" and ends.
                If Hex(encodedTele(i)) <> "C" Then
                    Tele = Tele & encodedTele(i).ToString
                Else
                    EndOfTele = True
                End If
            Else
                ' A C in the high nibble ends the number before that byte adds any digit. A C in
                ' the low nibble ends it after one digit.
                If Hex(encodedTele(i)).Substring(0, 1) <> "C" Then
                    Tele = Tele & Hex(encodedTele(i)).Substring(0, 1)
                    If Hex(encodedTele(i)).Substring(1, 1) <> "C" Then
                        Tele = Tele & Hex(encodedTele(i)).Substring(1, 1)
                    Else
                        EndOfTele = True
                    End If
                Else
                    EndOfTele = True
                End If
            End If
            i = i + 1
        Loop
        Return Tele
    End Function


    ''' <summary>
    ''' Convert the serial bytes to a string, may be needed
    ''' </summary>
    Public Function BytesToString(ByVal BytesToConvert As List(Of Byte), ByVal MaxLength As Integer) As String
        Dim strConvert As String = ""
        Dim i As Integer
        Dim EndOfTele As Boolean = False
        i = 1
        ' As in DecodeTeleNo, byte 0 is skipped. Characters come from indexes 1 to MaxLength and
        ' stop at the first 192, the padding byte that StringToBytes writes.
        Do While Not EndOfTele And i <= BytesToConvert.Count - 1 And i <= MaxLength
            If BytesToConvert(i) <> 192 Then
                ' ChrW maps each byte value straight to the character with that code, so (x, 65,
                ' 66, 192) with MaxLength 10 gives "AB".
                strConvert = strConvert & ChrW(BytesToConvert(i))
            Else
                EndOfTele = True
            End If
            i = i + 1
        Loop
        Return strConvert
    End Function

    ''' <summary>
    ''' Encode a telephone number as bytes holding two digits each, terminated by a C nibble or the byte 192
    ''' </summary>
    Public Function EncodeTeleNo(ByVal decodedTele As String) As List(Of Byte)
        ' nibbleCount is True while a high digit waits in encodedValue for its low partner.
        Dim nibbleCount As Boolean = False
        Dim encodedValue As Integer = 0
        Dim currentDigit As Integer = 0
        Dim encodedTele As New List(Of Byte)
        Try
            For i As Integer = 0 To decodedTele.Length - 1
                ' The one-character string is converted to an Integer implicitly, so a non-digit
                ' throws and goes to the Catch below.
                currentDigit = decodedTele.Substring(i, 1)
                If nibbleCount = True Then
                    encodedValue = encodedValue + currentDigit
                    encodedTele.Add(encodedValue)
                Else
                    ' The first digit of each pair becomes the high nibble, digit times 16.
                    Select Case currentDigit
                        Case 0
                            encodedValue = 0
                        Case 1
                            encodedValue = 16
                        Case 2
                            encodedValue = 32
                        Case 3
                            encodedValue = 48
                        Case 4
                            encodedValue = 64
                        Case 5
                            encodedValue = 80
                        Case 6
                            encodedValue = 96
                        Case 7
                            encodedValue = 112
                        Case 8
                            encodedValue = 128
                        Case 9
                            encodedValue = 144
                    End Select
                End If
                nibbleCount = Not nibbleCount
            Next
        Catch ex As Exception
            encodedTele.Clear()
            encodedTele.Add(192)
            MsgBox("A corrupt number was found as has been deleted")
        End Try

        ' An odd digit count closes the last byte with a C low nibble. An even count appends 192
        ' (&HC0), whose high C nibble ends DecodeTeleNo. Example: "12345" gives &H12, &H34, then
        ' 80 + 12 = 92 (&H5C). "1234" gives &H12, &H34, 192. DecodeTeleNo starts at index 1, so
        ' this list decodes back only after a leading byte is put in front of it.
        If nibbleCount = True Then
            encodedValue = encodedValue + 12
            encodedTele.Add(encodedValue)
        Else
            encodedTele.Add(192)
        End If
        Return encodedTele
    End Function


    ''' <summary>
    ''' Convert a string to bytes
    ''' </summary>
    ''' <returns>List(Of Byte)</returns>
    Public Function StringToBytes(ByVal StringToConvert As String, ByVal StringLength As Integer) As List(Of Byte)
        Dim returnBytes As New List(Of Byte)
        Dim i As Integer
        If StringToConvert.Length <> 0 Then
            For i = 0 To StringToConvert.Length - 1
                ' Asc gives the character code in the system ANSI code page, one byte per
                ' character.
                returnBytes.Add(Asc(Mid(StringToConvert, i + 1, 1)))
            Next
        End If
        ' Pads with 192 up to StringLength, so "AB" with length 5 gives 65, 66, 192, 192, 192. A
        ' longer string is kept whole, not cut to StringLength.
        If returnBytes.Count < StringLength Then
            For i = 1 To StringLength - StringToConvert.Length
                returnBytes.Add(192)
            Next
        End If
        Return returnBytes
    End Function

    ''' <summary>
    ''' Calculate the serial mesage CheckSum
    ''' </summary>
    ''' <returns>byte</returns>
    Public Function CalcChecksum(ByVal buffer As Byte()) As Byte
        ' The buffer needs at least 19 bytes. Only indexes 0 to 18 are summed, and Long keeps the
        ' sum from overflowing.
        Dim lsum As Long = 0
        For i As Integer = 0 To 18
            lsum += buffer(i)
        Next

        ' Keeping the last two hex digits is the sum modulo 256. Example: 419 is "1A3", which
        ' becomes "A3" and returns 163. A sum below 16 gets a leading "0".
        Dim shex As String = Hex(lsum)
        If shex.Length < 2 Then
            shex = "0" & shex
        Else
            shex = Microsoft.VisualBasic.Right(shex, 2)
        End If
        Return ConvertHexToDec(Microsoft.VisualBasic.Mid(shex, 1, 1), Microsoft.VisualBasic.Mid(shex, 2, 1))
    End Function

    ''' <summary>
    ''' Check the CheckSum of the recieved serial response
    ''' </summary>
    ''' <returns>boolean</returns>
    Public Function CheckChecksum() As Boolean
        Dim recChecksum As Byte
        Dim existingBytes(19) As Byte
        ' The receive buffer needs at least 20 bytes, or this index throws. Byte 19 holds the
        ' checksum sent by the unit, and only bytes 0 to 18 enter the sum.
        Dim confirmChecksum As Byte = fReceivedBytes(19)
        For i = 0 To 19
            existingBytes(i) = fReceivedBytes(i)
        Next
        recChecksum = CalcChecksum(existingBytes)

        If recChecksum = confirmChecksum Then
            Return True
        Else
            Return False
        End If

    End Function
    ''' <summary>
    ''' Returns Location times RecSize as two bytes, high byte first. The product is built by
    ''' repeated addition, so a Location of zero or less gives 0, which becomes bytes 0, 0.
    ''' </summary>
    Public Function CalcMemLocation(ByVal Location As Integer, ByVal RecSize As Integer) As List(Of Byte)
        Dim memLoc As Double = 0
        Dim hexMemLoc As String
        Dim memLocBytes As New List(Of Byte)
        If Location <> 0 Then
            For i = 1 To Location
                memLoc = memLoc + RecSize
            Next
        End If
        ' Example: Location 3 and RecSize 100 give 300, which is "12C". It goes to the three-digit
        ' branch and returns bytes 1 and 44, and 1 * 256 + 44 = 300. A value over &HFFFF has five
        ' digits, matches no branch, and the list comes back empty.
        hexMemLoc = Hex(memLoc)
        If hexMemLoc.Length = 1 Then
            memLocBytes.Add(0)
            memLocBytes.Add(ConvertHexToDec("0", Mid(hexMemLoc, hexMemLoc.Length, 1)))
        ElseIf hexMemLoc.Length = 2 Then
            memLocBytes.Add(0)
            memLocBytes.Add(ConvertHexToDec(Mid(hexMemLoc, hexMemLoc.Length - 1, 1), Mid(hexMemLoc, hexMemLoc.Length, 1)))
        ElseIf hexMemLoc.Length = 3 Then
            memLocBytes.Add(ConvertHexToDec("0", Mid(hexMemLoc, hexMemLoc.Length - 2, 1)))
            memLocBytes.Add(ConvertHexToDec(Mid(hexMemLoc, hexMemLoc.Length - 1, 1), Mid(hexMemLoc, hexMemLoc.Length, 1)))
        ElseIf hexMemLoc.Length = 4 Then
            memLocBytes.Add(ConvertHexToDec(Mid(hexMemLoc, hexMemLoc.Length - 3, 1), Mid(hexMemLoc, hexMemLoc.Length - 2, 1)))
            memLocBytes.Add(ConvertHexToDec(Mid(hexMemLoc, hexMemLoc.Length - 1, 1), Mid(hexMemLoc, hexMemLoc.Length, 1)))
        End If

        Return memLocBytes
    End Function

    ''' <summary>
    ''' Returns msbHex * 16 + lsbHex. Only single uppercase hex digits match, as Hex produces, and
    ''' any other text adds 0.
    ''' </summary>
    Private Function ConvertHexToDec(ByVal msbHex As String, ByVal lsbHex As String) As Byte
        Dim finalDec As Integer
        Select Case msbHex
            Case "0"
                finalDec = 0
            Case "1"
                finalDec = 16
            Case "2"
                finalDec = 32
            Case "3"
                finalDec = 48
            Case "4"
                finalDec = 64
            Case "5"
                finalDec = 80
            Case "6"
                finalDec = 96
            Case "7"
                finalDec = 112
            Case "8"
                finalDec = 128
            Case "9"
                finalDec = 144
            Case "A"
                finalDec = 160
            Case "B"
                finalDec = 176
            Case "C"
                finalDec = 192
            Case "D"
                finalDec = 208
            Case "E"
                finalDec = 224
            Case "F"
                finalDec = 240
        End Select

        Select Case lsbHex
            Case "0"
                finalDec = finalDec + 0
            Case "1"
                finalDec = finalDec + 1
            Case "2"
                finalDec = finalDec + 2
            Case "3"
                finalDec = finalDec + 3
            Case "4"
                finalDec = finalDec + 4
            Case "5"
                finalDec = finalDec + 5
            Case "6"
                finalDec = finalDec + 6
            Case "7"
                finalDec = finalDec + 7
            Case "8"
                finalDec = finalDec + 8
            Case "9"
                finalDec = finalDec + 9
            Case "A"
                finalDec = finalDec + 10
            Case "B"
                finalDec = finalDec + 11
            Case "C"
                finalDec = finalDec + 12
            Case "D"
                finalDec = finalDec + 13
            Case "E"
                finalDec = finalDec + 14
            Case "F"
                finalDec = finalDec + 15
        End Select

        Return finalDec
    End Function


    ''' <summary>
    ''' Send the command string to the VX1 via the serial port
    ''' </summary>
    ''' <returns>boolean</returns>
    Public Function SendString(ByVal buffer() As Byte) As Boolean
        Dim RetVal As Boolean = True
        Dim i As Integer = 0
        Try
            'Send down the command with a delay between each char
            '3mS
            For i = 0 To 19
                mainForm.VXSerialPort.Write(buffer, i, 1)
                System.Threading.Thread.Sleep(3)
            Next
        Catch ex As Exception
            RetVal = False
        End Try
        ' This 50 ms pause runs on success and on failure, before the caller goes on.
        System.Threading.Thread.Sleep(50)
        Return RetVal
    End Function

    Public Function WaitForAck() As Boolean
        Dim serialResponse As String
        SerialTimeout = 3
        mainForm.serialTimer.Enabled = True
        Try
            ' DoEvents keeps the form handling messages while this thread polls. Nothing in the
            ' loop itself lowers SerialTimeout, so the wait ends on timeout only when code run
            ' during DoEvents brings it to 0.
            Do While SerialTimeout > 0 And mainForm.VXSerialPort.BytesToRead < 1
                My.Application.DoEvents()
            Loop
            mainForm.serialTimer.Enabled = False
            ' A timeout returns False without reading. Otherwise only the first byte waiting
            ' counts, and the Finally block discards the rest.
            If SerialTimeout = 0 Then
                Return False
            Else
                ' Only the byte "P" counts as an acknowledgement. Any other first byte gives
                ' False.
                serialResponse = ChrW(mainForm.VXSerialPort.ReadByte())
                If serialResponse = "P" Then
                    Return True
                Else
                    Return False
                End If
            End If

        Catch ex As Exception
            mainForm.serialTimer.Enabled = False
            MessageBox.Show("Connection lost to the GSM module, please disconnect and reconnect")
            Return False
        Finally
            ' This runs on every exit path and drops any bytes after the one read, so the next
            ' command starts with an empty input buffer. A port that has gone away has none.
            Try
                mainForm.VXSerialPort.DiscardInBuffer()
            Catch exe As Exception
            End Try
        End Try
    End Function

End Class
