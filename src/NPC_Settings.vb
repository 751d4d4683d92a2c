''' <summary>
''' Edits a device configuration image held as one byte array: the caller hands the array to
''' Load_NPC_Config, reads and changes fields through the properties, and SaveToFile writes the
''' whole array to a file chosen in Form1's save dialog. Each property maps to fixed byte offsets:
''' host name, IP addresses, DHCP, BACnet settings, location, time zone, daylight saving, and 39
''' schedule events laid out every 152 bytes from 25088. Multi-byte numbers are stored big-endian
''' and converted through hex strings. Load_NPC_Config must be set before any other member is used,
''' because every accessor indexes arrDataBytes, which is Nothing until then. Edits land in the
''' array that was passed in, not in a copy, so the caller's reference sees them too.
''' </summary>
Public Class NPC_Settings

#Region "NPC Configuration Structure"
    'The dim arb() is for the funtion in PC Configuration Sructure Below to be able to Set/Get arrDataBytes 
    'because the arrDataBytes() is declared in the Form1 is like an a Input Parameter in the Form1 code to the PCStrucutre_ReadWrite class 
    '-->When using structure the arrDataBytes can only read his value not assign a Value.
    Private arrDataBytesStore() As Byte
    ''' <summary>
    ''' Load_NPC_Config puts the same array object into this field and into arrDataBytesStore, so an
    ''' edit made through any property shows through both fields. The array is never resized here,
    ''' so every fixed offset used below must already lie inside it. Event 39's last data byte is at
    ''' 31167, so the array needs at least 31168 bytes for all events to be reachable.
    ''' </summary>
    Private arrDataBytes() As Byte 'Using this variable to store the modified Bytes array
    Public bolSuccess As Boolean = True

    ''' <summary>
    ''' Shows the dialog on Form1's default instance and writes the full array, unchanged, to the
    ''' chosen path, replacing any existing file. Cancel returns False without writing. An I/O error
    ''' from WriteAllBytes is thrown to the caller rather than turned into False.
    ''' </summary>
    Public Function SaveToFile() As Boolean
        'Save Dialog
        Dim retval As DialogResult = Form1.SaveFileDialog1.ShowDialog()
        'Saving Data into the File
        If retval = Windows.Forms.DialogResult.OK Then
            Dim filename As String = Form1.SaveFileDialog1.FileName
            System.IO.File.WriteAllBytes(filename, arrDataBytes)
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' The getter returns the live array, not a copy. The setter accepts any Array, but both fields
    ''' are Byte(), so an array of another element type fails the conversion. No length check is
    ''' made: a short array only fails later, when a property indexes past its end.
    ''' </summary>
    Public Property Load_NPC_Config() As Array
        Get
            Return arrDataBytes
        End Get
        Set(ByVal vArrayData As Array)
            'Saving the original file into the store element 
            arrDataBytesStore = vArrayData
            'Putting the original file into the Modify Element
            arrDataBytes = vArrayData
        End Set
    End Property

    Public Property GetSet_HostName() As String
        Get
            Dim strHostName1 As String = ""
            ' Bytes 24 to 35 hold the 12-character host name, one character per byte code. Padding
            ' spaces come back as trailing spaces, and zero bytes come back as Chr(0); neither is
            ' trimmed.
            For i As Short = 24 To 35
                strHostName1 = strHostName1 & Convert.ToChar(arrDataBytes(i))
            Next
            Return strHostName1
        End Get
        Set(ByVal vHostname As String)
            ' Truncating or padding to exactly 12 means all 12 bytes are always overwritten, so no
            ' tail of a longer earlier name survives. For example, "NPC-01" is stored as "NPC-01"
            ' followed by six spaces.
            If vHostname.Length > 12 Then
                vHostname = vHostname.Substring(0, 12)
            End If
            If vHostname.Length < 12 Then
                vHostname = vHostname.PadRight(12, " ")
            End If
            Dim charHostName As Char
            Dim strHostName As String
            For i As Short = 0 To 11
                strHostName = vHostname.Substring(i, 1)
                ' Convert.ToByte on a Char throws for a character code above 255, and the bytes
                ' for the characters before it have already been written.
                charHostName = Convert.ToChar(strHostName)
                'Assign to the array
                arrDataBytes(24 + i) = Convert.ToByte(charHostName)
            Next
        End Set
    End Property

    Public Property GetSet_TimeServer() As String
        Get
            Dim strTimeServer As String = ""
            strTimeServer = arrDataBytes(64) & "." & arrDataBytes(65) & "." & arrDataBytes(66) & "." & arrDataBytes(67)

            Return strTimeServer
        End Get
        Set(ByVal value As String)
            ' Each dotted part is converted implicitly to Byte. A non-numeric part or one above
            ' 255 throws. With fewer than four parts, the missing index throws after the earlier
            ' bytes are written, and parts after the fourth are ignored.
            Dim strIPArray() As String = value.Split(".")
            arrDataBytes(64) = strIPArray(0)
            arrDataBytes(65) = strIPArray(1)
            arrDataBytes(66) = strIPArray(2)
            arrDataBytes(67) = strIPArray(3)
        End Set
    End Property

    Public Property GetSet_Network_HardIP() As String
        Get
            Dim mynumber(3) As String
            For i As Integer = 0 To 3
                ' Reads bytes 60 to 63 as decimal parts joined with dots, in the same form the
                ' setter parses.
                mynumber(i) = Convert.ToInt16(arrDataBytes(60 + i))
            Next
            Dim vNetwork_HardIP As String = mynumber(0) & "." & mynumber(1) & "." & mynumber(2) & "." & mynumber(3)
            Return vNetwork_HardIP
        End Get
        Set(ByVal vNetwork_HardIP As String)
            ' Writes one byte per part starting at 60. With fewer than four parts the remaining
            ' bytes keep their old values, parts after the fourth are ignored, and a part outside
            ' 0..255 throws from Convert.ToByte.
            Dim IPArray() As String = vNetwork_HardIP.Split(".")
            For i As Integer = 0 To Math.Min(IPArray.Length, 4) - 1
                arrDataBytes(60 + i) = Convert.ToByte(IPArray(i))
            Next
        End Set
    End Property
    Public Property GetSet_Network_HardIP_Mask() As String
        Get
            Dim mynumber(3) As String
            For i As Integer = 0 To 3
                ' Reads bytes 92 to 95 the same way as the address at 60, so both properties use
                ' the same dotted format.
                mynumber(i) = Convert.ToInt16(arrDataBytes(92 + i))
            Next
            Dim vNetwork_HardIP_Mask As String = mynumber(0) & "." & mynumber(1) & "." & mynumber(2) & "." & mynumber(3)
            Return vNetwork_HardIP_Mask
        End Get
        Set(ByVal vIPMask As String)
            ' Writes one byte per part starting at 92. With fewer than four parts the remaining
            ' bytes keep their old values, parts after the fourth are ignored, and a part outside
            ' 0..255 throws.
            Dim IPArray() As String = vIPMask.Split(".")
            For i As Integer = 0 To Math.Min(IPArray.Length, 4) - 1
                arrDataBytes(92 + i) = Convert.ToByte(IPArray(i))
            Next
        End Set
    End Property

    Public Property GetSet_Network_DHCP() As Boolean
        Get
            ' Byte 41 counts as enabled only when it equals 1, and any other stored value reads as
            ' False. The setter writes only 0 or 1.
            Dim vDHCP As String = Convert.ToInt16(arrDataBytes(41))
            If vDHCP = "1" Then
                Return True
            Else : Return False
            End If
        End Get
        Set(ByVal vStatus As Boolean)
            'Convert Boolean the Byte Value for the array (0 or 1)
            Dim vDHCP As Integer = 0
            If vStatus Then vDHCP = 1
            arrDataBytes(41) = Convert.ToByte(vDHCP)
        End Set
    End Property

    Public Property GetSet_BACnet_Type() As Short
        Get
            Dim mytype As Short = 0
            mytype = Convert.ToInt16(arrDataBytes(50))
            Return mytype
        End Get
        Set(ByVal vBACnet_Type As Short)
            ' Only 0, 1 or 2 are written, and any other value is dropped without an error. The
            ' getter still returns whatever byte is stored, even outside that range.
            If (vBACnet_Type >= 0 And vBACnet_Type <= 2) Then
                Dim mybyte As Byte
                mybyte = Convert.ToByte(vBACnet_Type)
                arrDataBytes(50) = mybyte
            End If
        End Set
    End Property

    Public Property GetSet_BACnet_ID() As Integer
        Get
            ' The 24-bit ID is split over bytes that are not next to each other: 100 holds the
            ' high byte, 101 the middle and 52 the low one. For example, bytes 01, E2, 40 form hex
            ' "01E240", which is 123456.
            Dim BACnet_String As String = arrDataBytes(100).ToString("X2")
            BACnet_String = BACnet_String & arrDataBytes(101).ToString("X2")
            BACnet_String = BACnet_String & arrDataBytes(52).ToString("X2")
            Dim mynumber As Integer = Convert.ToInt32(BACnet_String, 16)
            Return mynumber
        End Get
        Set(ByVal vBACnet_ID As Integer)
            ' Values outside 0 to 999999 are ignored silently. Inside the range, the six hex
            ' digits are cut into three bytes, so 123456 becomes "01E240" and writes 01 to 100, E2
            ' to 101 and 40 to 52.
            If (vBACnet_ID >= 0 And vBACnet_ID <= 999999) Then
                Dim strValuehex As String = vBACnet_ID.ToString("X6")
                Dim mybyte As Byte
                mybyte = Convert.ToByte(Convert.ToInt16(strValuehex.Substring(0, 2), 16))
                arrDataBytes(100) = mybyte
                mybyte = Convert.ToByte(Convert.ToInt16(strValuehex.Substring(2, 2), 16))
                arrDataBytes(101) = mybyte
                mybyte = Convert.ToByte(Convert.ToInt16(strValuehex.Substring(4, 2), 16))
                arrDataBytes(52) = mybyte
            End If
        End Set
    End Property

    Public Property GetSet_BACnet_Priority() As Short
        Get
            Dim mytype As Short = 0
            mytype = Convert.ToInt16(arrDataBytes(53))
            Return mytype
        End Get
        Set(ByVal vBACnet_Priority As Short)
            ' Byte 53 only takes 1 to 16, and anything else leaves it unchanged without an error.
            If (vBACnet_Priority >= 1 And vBACnet_Priority <= 16) Then
                Dim mybyte As Byte
                mybyte = Convert.ToByte(vBACnet_Priority)
                arrDataBytes(53) = mybyte
            End If
        End Set
    End Property

    Public Property GetSet_BACnet_LearnAs() As Object
        Get
            Dim mytype As Short = 0
            mytype = Convert.ToInt16(arrDataBytes(57))
            Return mytype
        End Get
        Set(ByVal vBACnet_LearnAs As Object)
            ' The value is typed Object, so this range check is resolved at run time. Only values
            ' from 0 to 1 reach byte 57.
            If (vBACnet_LearnAs >= 0 And vBACnet_LearnAs <= 1) Then
                Dim mybyte As Byte
                mybyte = Convert.ToByte(vBACnet_LearnAs)
                arrDataBytes(57) = mybyte
            End If
        End Set
    End Property

    'For the next property there are 39 events wich we need to read/write ,to make it easier i created a structure for each one of them 
    'using the array elements of each one and a Default property (an indexer) to select the Event when reading/writing 
    'Structure For readind and writing y have the same value that have in the arrDataBytes array elements of each one of the Events 
    Default Public Property GetSet_SchedEvent(ByVal SchedNumber As Short) As structSchedEvent
        Get
            ' Out-of-range event numbers are clamped, not rejected, so 0 reads event 1 and 50
            ' reads event 39. Each field below is read through its own private property from that
            ' event's block.
            SchedNumber = CheckEventNumber(SchedNumber)
            Dim SchedEvent As New structSchedEvent
            With SchedEvent

                .Runtime = GetSet_Runtime(SchedNumber)
                .Seconds = GetSet_Seconds(SchedNumber)
                .Wday = GetSet_wday(SchedNumber)
                .Hrs = GetSet_hrs(SchedNumber)
                .Mins = GetSet_mins(SchedNumber)
                .etype = GetSet_etype(SchedNumber)
                Dim bolTemp As Boolean = GetSet_flag(SchedNumber)
                ' The stored flag byte is turned back into 1 or 2. Any byte other than 1 comes out
                ' as 2.
                If bolTemp Then .flag = 1 Else .flag = 2
                .ttype = GetSet_ttype(SchedNumber)
                .daymask = GetSet_daymask(SchedNumber)
                .todevice = GetSet_todevice(SchedNumber)
                .toport = GetSet_toport(SchedNumber)
                .nextix = GetSet_nextix(SchedNumber)
                .len = GetSet_len(SchedNumber)
                ' Data is built as a three-element array with index 0 unused, so Data(1) and
                ' Data(2) match data positions 1 and 2, at block offsets 25 and 26.
                Dim Tmpdata(2) As Short
                Tmpdata(1) = GetSet_data(SchedNumber, 1)
                Tmpdata(2) = GetSet_data(SchedNumber, 2)
                .Data = Tmpdata

            End With

            Return SchedEvent
        End Get
        Set(ByVal vSchedEvent As structSchedEvent)
            ' Fields are written one at a time in this order. If a later field fails, for example
            ' a single-byte value above 255, the fields written before it stay changed.
            SchedNumber = CheckEventNumber(SchedNumber)
            With vSchedEvent

                GetSet_Runtime(SchedNumber) = vSchedEvent.Runtime
                GetSet_Seconds(SchedNumber) = vSchedEvent.Seconds
                GetSet_wday(SchedNumber) = vSchedEvent.Wday
                GetSet_hrs(SchedNumber) = vSchedEvent.Hrs
                GetSet_mins(SchedNumber) = vSchedEvent.Mins
                GetSet_etype(SchedNumber) = vSchedEvent.etype
                ' Only a flag of exactly 1 is stored as 1, and every other value is stored as 2.
                GetSet_flag(SchedNumber) = (vSchedEvent.flag = 1)
                GetSet_ttype(SchedNumber) = vSchedEvent.ttype
                GetSet_daymask(SchedNumber) = vSchedEvent.daymask
                GetSet_todevice(SchedNumber) = vSchedEvent.todevice
                GetSet_toport(SchedNumber) = vSchedEvent.toport
                GetSet_nextix(SchedNumber) = vSchedEvent.nextix
                GetSet_len(SchedNumber) = vSchedEvent.len
                ' Data must have at least three elements, because indexes 1 and 2 are read, and
                ' index 0 is ignored.
                Dim Tmpdata() As Short = vSchedEvent.Data
                GetSet_data(SchedNumber, 1) = Tmpdata(1)
                GetSet_data(SchedNumber, 2) = Tmpdata(2)

            End With

        End Set
    End Property

    'Individual Properties variables for the SchedEvent structure 
    Private Property GetSet_Runtime(ByVal EventNumber As Short) As Integer
        Get
            ' Offsets 0 to 3 of the event block hold a big-endian 32-bit value. Joining four "X2"
            ' strings and parsing base 16 reads "FFFFFFFF" back as -1, so negative values
            ' round-trip through the setter.
            EventNumber = CheckEventNumber(EventNumber)
            Dim Address As Integer = GetEventStartAddress(EventNumber)
            Dim mynumber As String = arrDataBytes(Address).ToString("X2") & arrDataBytes(Address + 1).ToString("X2") & arrDataBytes(Address + 2).ToString("X2") & arrDataBytes(Address + 3).ToString("X2")
            Dim RunTime As Integer = Convert.ToInt32(mynumber, 16)
            Return RunTime
        End Get
        Set(ByVal value As Integer)
            EventNumber = CheckEventNumber(EventNumber)
            Dim Address As Integer = GetEventStartAddress(EventNumber)
            ' "X8" always yields at least eight hex digits, including the two's-complement form
            ' for negatives, so the PadLeft has nothing to add. For example, 3600 is "00000E10"
            ' and is written as 00 00 0E 10.
            Dim tempstring As String = value.ToString("X8")
            tempstring = tempstring.PadLeft(8, "0")
            Dim mybyte As String = tempstring.Substring(0, 2)
            arrDataBytes(Address) = Convert.ToByte(mybyte, 16)
            mybyte = tempstring.Substring(2, 2)
            arrDataBytes(Address + 1) = Convert.ToByte(mybyte, 16)
            mybyte = tempstring.Substring(4, 2)
            arrDataBytes(Address + 2) = Convert.ToByte(mybyte, 16)
            mybyte = tempstring.Substring(6, 2)
            arrDataBytes(Address + 3) = Convert.ToByte(mybyte, 16)
        End Set
    End Property

    Private Property GetSet_Seconds(ByVal EventNumber As Short) As Integer
        Get
            EventNumber = CheckEventNumber(EventNumber)
            ' Same big-endian layout as Runtime, at offsets 4 to 7 of the event block.
            Dim Address As Integer = GetEventStartAddress(EventNumber) + 4
            Dim mynumber As String = arrDataBytes(Address).ToString("X2") & arrDataBytes(Address + 1).ToString("X2") & arrDataBytes(Address + 2).ToString("X2") & arrDataBytes(Address + 3).ToString("X2")
            Dim Seconds As Integer = Convert.ToInt32(mynumber, 16)
            Return Seconds
        End Get
        Set(ByVal value As Integer)
            EventNumber = CheckEventNumber(EventNumber)
            Dim Address As Integer = GetEventStartAddress(EventNumber) + 4
            Dim tempstring As String = value.ToString("X8")
            tempstring = tempstring.PadLeft(8, "0")
            Dim mybyte As String = tempstring.Substring(0, 2)
            arrDataBytes(Address) = Convert.ToByte(mybyte, 16)
            mybyte = tempstring.Substring(2, 2)
            arrDataBytes(Address + 1) = Convert.ToByte(mybyte, 16)
            mybyte = tempstring.Substring(4, 2)
            arrDataBytes(Address + 2) = Convert.ToByte(mybyte, 16)
            mybyte = tempstring.Substring(6, 2)
            arrDataBytes(Address + 3) = Convert.ToByte(mybyte, 16)
        End Set
    End Property

    Private Property GetSet_wday(ByVal EventNumber As Short) As Short
        Get
            EventNumber = CheckEventNumber(EventNumber)
            Dim Address As Integer = GetEventStartAddress(EventNumber) + 8
            ' Formatting the byte as hex and parsing it back as hex gives the byte's own value, 0
            ' to 255.
            Dim mynumber As String = Convert.ToString(arrDataBytes(Address), 16)
            Dim wday As Long = Convert.ToInt64(mynumber, 16)
            Return wday
        End Get
        Set(ByVal value As Short)
            EventNumber = CheckEventNumber(EventNumber)
            Dim Address As Integer = GetEventStartAddress(EventNumber) + 8
            ' Single-byte setters like this one only work for 0 to 255. 300 formats as "12C" and
            ' -1 as "FFFF", and both fail Convert.ToByte with overflow.
            Dim tempstring As String = value.ToString("X2")
            arrDataBytes(Address) = Convert.ToByte(tempstring, 16)
        End Set
    End Property

    Private Property GetSet_hrs(ByVal EventNumber As Short) As Short
        Get
            EventNumber = CheckEventNumber(EventNumber)
            ' Offset 9 of the event block, read and written the same way as wday.
            Dim Address As Integer = GetEventStartAddress(EventNumber) + 9
            Dim mynumber As String = Convert.ToString(arrDataBytes(Address), 16)
            Dim hrs As Integer = Convert.ToInt32(mynumber, 16)
            Return hrs
        End Get
        Set(ByVal value As Short)
            EventNumber = CheckEventNumber(EventNumber)
            Dim Address As Integer = GetEventStartAddress(EventNumber) + 9
            Dim tempstring As String = value.ToString("X2")
            arrDataBytes(Address) = Convert.ToByte(tempstring, 16)
        End Set
    End Property

    Private Property GetSet_mins(ByVal EventNumber As Short) As Short
        Get
            EventNumber = CheckEventNumber(EventNumber)
            ' Offset 10 of the event block.
            Dim Address As Integer = GetEventStartAddress(EventNumber) + 10
            Dim mynumber As String = Convert.ToString(arrDataBytes(Address), 16)
            Dim mins As Long = Convert.ToInt64(mynumber, 16)
            Return mins
        End Get
        Set(ByVal value As Short)
            EventNumber = CheckEventNumber(EventNumber)
            Dim Address As Integer = GetEventStartAddress(EventNumber) + 10
            Dim tempstring As String = value.ToString("X2")
            arrDataBytes(Address) = Convert.ToByte(tempstring, 16)
        End Set
    End Property

    Private Property GetSet_etype(ByVal EventNumber As Short) As Short
        Get
            EventNumber = CheckEventNumber(EventNumber)
            ' Offset 11 of the event block.
            Dim Address As Integer = GetEventStartAddress(EventNumber) + 11
            Dim mynumber As String = Convert.ToString(arrDataBytes(Address), 16)
            Dim etype As Long = Convert.ToInt64(mynumber, 16)
            Return etype
        End Get
        Set(ByVal value As Short)
            EventNumber = CheckEventNumber(EventNumber)
            Dim Address As Integer = GetEventStartAddress(EventNumber) + 11
            Dim tempstring As String = value.ToString("X2")
            arrDataBytes(Address) = Convert.ToByte(tempstring, 16)
        End Set
    End Property

    Private Property GetSet_flag(ByVal EventNumber As Short) As Boolean
        'For Get mode "1" means TRUE and "2" means FALSE
        Get
            EventNumber = CheckEventNumber(EventNumber)
            ' Offset 12. The byte is parsed as a base-16 string, so the result is 1 only when the
            ' byte is exactly 1, which then reads as True.
            Dim Address As Integer = GetEventStartAddress(EventNumber) + 12
            Dim mynumber As Long = Convert.ToInt64(arrDataBytes(Address), 16)
            If mynumber = 1 Then
                Return True
            Else : Return False
            End If
        End Get
        Set(ByVal value As Boolean)
            EventNumber = CheckEventNumber(EventNumber)
            Dim Address As Integer = GetEventStartAddress(EventNumber) + 12
            ' True is stored as 1 and False as 2, never 0, which matches the getter's test against
            ' 1.
            If value = True Then arrDataBytes(Address) = Convert.ToByte("1", 16) Else arrDataBytes(Address) = Convert.ToByte("2", 16)
        End Set
    End Property

    Private Property GetSet_ttype(ByVal EventNumber As Short) As Short
        Get
            EventNumber = CheckEventNumber(EventNumber)
            ' Offset 13 of the event block.
            Dim Address As Integer = GetEventStartAddress(EventNumber) + 13
            Dim mynumber As String = Convert.ToString(arrDataBytes(Address), 16)
            Dim ttype As Long = Convert.ToInt64(mynumber, 16)
            Return ttype
        End Get
        Set(ByVal value As Short)
            EventNumber = CheckEventNumber(EventNumber)
            Dim Address As Integer = GetEventStartAddress(EventNumber) + 13
            Dim tempstring As String = value.ToString("X2")
            arrDataBytes(Address) = Convert.ToByte(tempstring, 16)
        End Set
    End Property

    Private Property GetSet_daymask(ByVal EventNumber As Short) As Short
        Get
            EventNumber = CheckEventNumber(EventNumber)
            ' Offset 14 of the event block, held as one byte.
            Dim Address As Integer = GetEventStartAddress(EventNumber) + 14
            Dim mynumber As String = Convert.ToString(arrDataBytes(Address), 16)
            Dim daymask As Long = Convert.ToInt64(mynumber, 16)
            Return daymask
        End Get
        Set(ByVal value As Short)
            EventNumber = CheckEventNumber(EventNumber)
            Dim Address As Integer = GetEventStartAddress(EventNumber) + 14
            Dim tempstring As String = value.ToString("X2")
            arrDataBytes(Address) = Convert.ToByte(tempstring, 16)
        End Set
    End Property

    Private Property GetSet_todevice(ByVal EventNumber As Short) As Short
        Get
            EventNumber = CheckEventNumber(EventNumber)
            ' Offset 15 of the event block.
            Dim Address As Integer = GetEventStartAddress(EventNumber) + 15
            Dim mynumber As String = Convert.ToString(arrDataBytes(Address), 16)
            Dim todevice As Long = Convert.ToInt64(mynumber, 16)
            Return todevice
        End Get
        Set(ByVal value As Short)
            EventNumber = CheckEventNumber(EventNumber)
            Dim Address As Integer = GetEventStartAddress(EventNumber) + 15
            Dim tempstring As String = value.ToString("X2")
            arrDataBytes(Address) = Convert.ToByte(tempstring, 16)
        End Set
    End Property

    Private Property GetSet_toport(ByVal EventNumber As Short) As Short
        Get
            EventNumber = CheckEventNumber(EventNumber)
            ' Offset 16 of the event block.
            Dim Address As Integer = GetEventStartAddress(EventNumber) + 16
            Dim mynumber As String = Convert.ToString(arrDataBytes(Address), 16)
            Dim toport As Long = Convert.ToInt64(mynumber, 16)
            Return toport
        End Get
        Set(ByVal value As Short)
            EventNumber = CheckEventNumber(EventNumber)
            Dim Address As Integer = GetEventStartAddress(EventNumber) + 16
            Dim tempstring As String = value.ToString("X2")
            arrDataBytes(Address) = Convert.ToByte(tempstring, 16)
        End Set
    End Property

    Private Property GetSet_nextix(ByVal EventNumber As Short) As Short
        Get
            EventNumber = CheckEventNumber(EventNumber)
            ' Offset 17 of the event block. Offsets 18 to 23 are not touched by any property here.
            Dim Address As Integer = GetEventStartAddress(EventNumber) + 17
            Dim mynumber As String = Convert.ToString(arrDataBytes(Address), 16)
            Dim nextix As Long = Convert.ToInt64(mynumber, 16)
            Return nextix
        End Get
        Set(ByVal value As Short)
            EventNumber = CheckEventNumber(EventNumber)
            Dim Address As Integer = GetEventStartAddress(EventNumber) + 17
            Dim tempstring As String = value.ToString("X2")
            arrDataBytes(Address) = Convert.ToByte(tempstring, 16)
        End Set
    End Property

    Private Property GetSet_len(ByVal EventNumber As Short) As Short
        Get
            EventNumber = CheckEventNumber(EventNumber)
            ' Offset 24 of the event block. It is also the first byte returned by
            ' GetSet_dataArray.
            Dim Address As Integer = GetEventStartAddress(EventNumber) + 24
            Dim mynumber As String = Convert.ToString(arrDataBytes(Address), 16)
            Dim len As Long = Convert.ToInt64(mynumber, 16)
            Return len
        End Get
        Set(ByVal value As Short)
            EventNumber = CheckEventNumber(EventNumber)
            Dim Address As Integer = GetEventStartAddress(EventNumber) + 24
            Dim tempstring As String = value.ToString("X2")
            arrDataBytes(Address) = Convert.ToByte(tempstring, 16)
        End Set
    End Property

    Private Property GetSet_data(ByVal EventNumber As Short, ByVal DataNumber As Short) As Short
        Get
            ' The data index is clamped to 1 to 127, giving offsets 25 to 151. The last one is the
            ' final byte of the 152-byte block, so data never spills into the next event.
            If DataNumber < 1 Then DataNumber = 1
            If DataNumber > 127 Then DataNumber = 127
            EventNumber = CheckEventNumber(EventNumber)
            Dim Address As Integer = GetEventStartAddress(EventNumber) + 24 + DataNumber
            Dim mynumber As String = Convert.ToString(arrDataBytes(Address), 16)
            Dim data As Long = Convert.ToInt64(mynumber, 16)
            Return data
        End Get
        Set(ByVal value As Short)
            ' The same clamping as the getter, so an index of 0 or 200 silently writes data byte 1
            ' or 127 instead.
            If DataNumber < 1 Then DataNumber = 1
            If DataNumber > 127 Then DataNumber = 127
            EventNumber = CheckEventNumber(EventNumber)
            Dim Address As Integer = GetEventStartAddress(EventNumber) + 24 + DataNumber
            Dim tempstring As String = value.ToString("X2")
            arrDataBytes(Address) = Convert.ToByte(tempstring, 16)
        End Set
    End Property

    ''' <summary>
    ''' Works on 128 bytes from offset 24, that is the len byte followed by data 1 to 127, up to the
    ''' end of the event block.
    ''' </summary>
    Private Property GetSet_dataArray(ByVal EventNumber As Short) As Array
        Get
            EventNumber = CheckEventNumber(EventNumber)
            Dim Address As Integer = GetEventStartAddress(EventNumber) + 24
            Dim tmpByteArray(127) As Byte
            For i As Short = 0 To 127
                tmpByteArray(i) = arrDataBytes(Address + i)
            Next
            Return tmpByteArray
        End Get
        Set(ByVal value As Array)
            EventNumber = CheckEventNumber(EventNumber)
            Dim Address As Integer = GetEventStartAddress(EventNumber) + 24
            ' An array of any other length is ignored without writing. Elements are fetched
            ' through the untyped Array, so each one must convert to Byte.
            If value.Length <> 128 Then Exit Property
            For i As Short = 0 To 127
                arrDataBytes(Address + i) = value(i)
            Next
        End Set
    End Property
#End Region

    'Because it is more than 1 EventNumber (39) then we have a selector in the code to get the each one 
    'this function returns a legit value between the range of 39 Events avoiding to write code out of the range 
    'Checks for the Event Number
    Private Function CheckEventNumber(ByVal EventNumber As Short) As Short
        ' Clamps to 1 to 39, so every caller gets a valid event rather than an error. A wrong
        ' number therefore reads or overwrites event 1 or 39 silently.
        If EventNumber < 1 Then EventNumber = 1
        If EventNumber > 39 Then EventNumber = 39
        Return EventNumber
    End Function

    'Checks start Address
    Private Function GetEventStartAddress(ByVal EventNumber As Short) As Integer
        ' Each event block is 152 bytes, starting at 25088 + 152 times the number. Event 1 starts
        ' at 25240 and event 39 at 31016. Offsets 25088 to 25239 are never reached because numbers
        ' below 1 are clamped.
        Dim Address As Integer = 25088
        Address = Address + (EventNumber * 152)
        Return Address
    End Function

    Public Property GetSet_Location_LatLong() As String
        Get
            Dim mynumber(3) As String
            For i As Integer = 0 To 3
                ' Bytes 86 to 89 hold latitude degrees, latitude minutes, longitude degrees and
                ' longitude minutes. In the minutes bytes, a value above 127 marks S or W and the
                ' rest is the minutes.
                mynumber(i) = Convert.ToInt16(arrDataBytes(86 + i))
            Next
            Dim temVal As String = ""
            temVal = temVal & mynumber(0) & Chr(176)
            ' For example, bytes 40, 130, 74, 5 read as "40" Chr(176) "2'S  74" Chr(176) "5'E",
            ' because 130 - 128 = 2 marks south and 5 is east.
            If mynumber(1) > 127 Then
                temVal = temVal & (CDbl(mynumber(1)) - 128) & "'S  "
            Else
                temVal = temVal & mynumber(1) & "'N  "
            End If

            temVal = temVal & mynumber(2) & Chr(176)
            If mynumber(3) > 127 Then
                temVal = temVal & (CDbl(mynumber(3)) - 128) & "'W"
            Else
                temVal = temVal & mynumber(3) & "'E"
            End If
            Return temVal
        End Get
        Set(ByVal value As String)
            Dim SplitWord() As String
            Dim SearchWord() As String
            ' Spaces are removed first, so the two spaces the getter puts between the halves do
            ' not matter. Splitting on the letters, the apostrophe and Chr(176) leaves four
            ' numbers: degrees, minutes, degrees, minutes. The letters only match in upper case.
            Dim preValue As String = value.Replace(" ", "")
            SearchWord = New String() {"N", "S", "E", "W", "'", Chr(176)}
            SplitWord = preValue.Split(SearchWord, StringSplitOptions.RemoveEmptyEntries)

            ' An S adds 128 to latitude minutes and a W adds 128 to longitude minutes, the reverse
            ' of the getter's test. "40°2'S 74°5'W" stores 40, 130, 74, 133. Fewer than four
            ' numbers throws on the missing index, and results above 255 fail the conversion to
            ' Byte.
            If preValue.Contains("S") Then SplitWord(1) = CDbl(SplitWord(1)) + 128
            If preValue.Contains("W") Then SplitWord(3) = CDbl(SplitWord(3)) + 128

            arrDataBytes(86) = SplitWord(0)
            arrDataBytes(87) = SplitWord(1)
            arrDataBytes(88) = SplitWord(2)
            arrDataBytes(89) = SplitWord(3)
        End Set
    End Property

    Public Property GetSet_Location_TimeZone() As Integer
        Get
            Dim temVal As String = ""
            Dim chTimeZone As String
            For i As Short = 68 To 71
                chTimeZone = arrDataBytes(i).ToString("X2")
                temVal = temVal & chTimeZone
            Next
            ' Bytes 68 to 71 hold a big-endian 32-bit value parsed as two's complement, so offsets
            ' below zero round-trip.
            Dim mynumber As Integer = Convert.ToInt32(temVal, 16)
            Return mynumber
        End Get
        Set(ByVal value As Integer)
            ' Negative values format as their two's complement, so -300 becomes "FFFFFED4" and is
            ' written as FF FF FE D4. Each two-digit part parses to 0 to 255 before being narrowed
            ' into its byte.
            Dim tempstring As String = value.ToString("X8")
            arrDataBytes(68) = Convert.ToInt16(tempstring.Substring(0, 2), 16)
            arrDataBytes(69) = Convert.ToInt16(tempstring.Substring(2, 2), 16)
            arrDataBytes(70) = Convert.ToInt16(tempstring.Substring(4, 2), 16)
            arrDataBytes(71) = Convert.ToInt16(tempstring.Substring(6, 2), 16)
        End Set
    End Property

    Public Property GetSet_Location_DaylightSaving() As Integer

        Get
            ' Byte 72 is returned as-is, so the result is always 0 to 255.
            Return arrDataBytes(72)
        End Get
        Set(ByVal value As Integer)
            ' The Integer is narrowed into one byte, so the value has to fit in 0 to 255.
            arrDataBytes(72) = value
        End Set
    End Property

    ''' <summary>
    ''' Fills the inclusive range from start to end with one value. A start greater than end writes
    ''' nothing. An index outside the array throws after the bytes before it are already set.
    ''' </summary>
    Public Sub SetMemory(ByVal intStartAddress As Integer, ByVal intEndAddress As Integer, ByVal Value As Byte)
        Dim intCurMemory As Integer
        For intCurMemory = intStartAddress To intEndAddress
            arrDataBytes(intCurMemory) = Value
        Next
    End Sub



End Class
