' Edits a device configuration held in NPC_Settings and moves it to and from the device by writing
' command scripts for the Windows ftp command-line client and running them hidden through Shell.
' Getting data runs GetFTP_Server, which downloads FTP_Read.dat into the data folder chosen in
' Form1_Load; LoadFromFile then checks the file's size, hands the bytes to NPC_Settings and
' rebuilds the schedule event controls and the settings labels. Each edit dialog writes back into
' NPC_Settings and enables the write button, and writing saves the config image, uploads it with
' PutFTP_Server and then runs ResetNPC. bolDemoMode, set by Load Demo and cleared by every real
' load, keeps the write button disabled through its EnabledChanged handler.
Imports System.Threading
Imports System.Net.Sockets

Imports System.Data
Imports System.IO
Imports System.Text
Imports System

Public Class Form1

    ''' <summary>
    ''' Holds the whole config image and gives access to schedule events by number and to the other
    ''' settings through properties; the BACnet dialog can replace this object outright.
    ''' </summary>
    Private NPC_Settings As New NPC_Settings
    ''' <summary>
    ''' Used only by ReadLine and SendCommand; it stays Nothing until something assigns a connected
    ''' socket.
    ''' </summary>
    Private ClientSocket As Socket = Nothing
    ''' <summary>
    ''' Last reply line found by ReadLine, kept in the field so recursive ReadLine calls share it.
    ''' </summary>
    Private response As String
    ''' <summary>
    ''' While True, the EnabledChanged handler turns the write button back off whenever anything
    ''' enables it.
    ''' </summary>
    Public bolDemoMode As Boolean = False

    'FTP communication functions

    Private Sub ReadResponse()
        Dim read As String
        ' The reply is appended as it stands, with no separator added between replies.
        read = ReadLine()
        tbFTP_Output.Text += read
    End Sub

    Private Function ReadLine() As String
        Return ReadLine(False)
    End Function

    ''' <summary>
    ''' Receives until one read returns less than a full buffer, decodes the bytes as ASCII, then
    ''' keeps reading until a finished reply line is found.
    ''' </summary>
    Private Function ReadLine(ByVal clearResponse As Boolean) As String
        Dim responseTemp As String = ""
        Dim retVal As Integer
        Dim tempBuffer() As Byte
        ' New Byte(40000) gives upper bound 40000, so the buffer holds 40001 bytes; a read that
        ' fills it means more data may be waiting.
        tempBuffer = New Byte(40000) {}

        If clearResponse = True Then
            response = String.Empty
        End If

        While True
            Array.Clear(tempBuffer, 0, 40000)
            retVal = ClientSocket.Receive(tempBuffer, tempBuffer.Length, 0)
            responseTemp += System.Text.Encoding.ASCII.GetString(tempBuffer, 0, retVal)


            If retVal < tempBuffer.Length Then
                Exit While
            End If

        End While

        ' Splits on backslash; with more than two pieces the second-to-last is kept, e.g. "a\b\c"
        ' gives "b", otherwise the first piece.
        Dim tempStrArr() As String = responseTemp.Split("\")

        If tempStrArr.Length > 2 Then
            response = tempStrArr(tempStrArr.Length - 2)
        Else
            response = tempStrArr(0)
        End If

        ' FTP replies put a space after the three-digit code on the last line and a hyphen on
        ' continuation lines, so "220 Ready" is returned while "220-Welcome" triggers another
        ' read; False keeps the response field intact across the recursion.
        If Not response.Substring(3, 1).Equals(" ") Then
            Return ReadLine(False)
        End If
        Return response
    End Function

    Private Sub SendCommand(ByVal command As String)
        ' The newline ends the command line; the text is then sent as ASCII, and the reply is read
        ' before this returns, so commands and replies stay paired.
        command += Environment.NewLine
        Dim cmd() As Byte = System.Text.Encoding.ASCII.GetBytes(command.ToCharArray())
        ClientSocket.Send(cmd, cmd.Length, 0)
        ReadResponse()
    End Sub

    ''' <summary>
    ''' Attached to each SchedEvent in LoadFromFile; copies that control's settings into
    ''' NPC_Settings under its event number so a later write sends them.
    ''' </summary>
    Private Sub event_SettingsChanged_Raised(ByVal sender As Object)

        'Called on an changed event by one of the schedule Events, this data is then stored in a struct properety for later access when 
        'Writing data back to the NPC.


        Dim refThisEventSender As SchedEvent = CType(sender, SchedEvent)

        Dim Event_Number As Short = refThisEventSender.GetSet_EventNumber
        Dim SchedEventSettings As New structSchedEvent

        SchedEventSettings = refThisEventSender.EventSettings
        ' The event number is the 1 to 39 value set when LoadFromFile built the control.
        NPC_Settings(Event_Number) = SchedEventSettings
        ' In demo mode the EnabledChanged handler switches this straight back off.
        cmd_WriteDataToNPC.Enabled = True
    End Sub

    ''' <summary>
    ''' Builds binary digits by repeated division by 2, prepending each remainder; 6 gives "0", then
    ''' "10", then "110". The Do loop runs once before testing, so 0 gives "0". No return type is
    ''' declared, so the result is an Object holding the string.
    ''' </summary>
    Public Function IntToBin(ByVal IntegerNumber As Long)
        Dim IntNumber As Short
        ' The Long argument is narrowed to Short before the loop.
        IntNumber = IntegerNumber

        Dim Binary As String = ""
        Dim Temp As Short
        Do
            Temp = IntNumber Mod 2
            Binary = Temp & Binary

            IntNumber = IntNumber \ 2
        Loop Until IntNumber = 0
        Return Binary

    End Function

    ''' <summary>
    ''' Clicking the box opens the shared file dialog; only OK replaces the path, so Cancel keeps
    ''' the previous one. The second box's handler works the same way.
    ''' </summary>
    Private Sub tb_FileName1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_FileName1.Click
        Dim DialogBoxResult As DialogResult

        'Cause the Open dialog box to be displayed using the ShowDialog method.

        DialogBoxResult = OpenFileDialog1.ShowDialog()

        If DialogBoxResult <> Windows.Forms.DialogResult.OK Then
        Else
            tb_FileName1.Text = OpenFileDialog1.FileName

        End If
    End Sub

    Private Sub tb_FileName2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tb_FileName2.Click
        Dim DialogBoxResult As DialogResult

        'Cause the Open dialog box to be displayed using the ShowDialog method.

        DialogBoxResult = OpenFileDialog1.ShowDialog()

        If DialogBoxResult <> Windows.Forms.DialogResult.OK Then
        Else
            tb_FileName2.Text = OpenFileDialog1.FileName

        End If
    End Sub

    ''' <summary>
    ''' Reads both files whole and lists every differing offset with both bytes in hex, then the
    ''' lengths if they differ.
    ''' </summary>
    Private Sub cmd_CompareFiles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_CompareFiles.Click
        ' Compare the output files.
        Dim f1(), f2() As Byte
        ' An empty or missing path makes ReadAllBytes throw, and nothing here catches it.
        f1 = System.IO.File.ReadAllBytes(tb_FileName1.Text)
        f2 = System.IO.File.ReadAllBytes(tb_FileName2.Text)
        tb_Diff1.Text = ""

        Dim ChkSum As Long = 0
        ' slow but simple code that compare the output files byte by byte
        Dim i As Long
        Dim Byte2Hex1, Byte2Hex2, HexStr, Temp As String
        Dim StartPos As Long = 0
        ' The loop runs over the length of the shorter file; a difference in length is listed
        ' after it.
        For i = StartPos To Math.Min(f1.Length, f2.Length) - 1
            Byte2Hex1 = f1(i).ToString("X2")
            Byte2Hex2 = f2(i).ToString("X2")
            If Byte2Hex1 <> Byte2Hex2 Then
                ' Offset as at least four hex digits padded to six characters: offset 26 with
                ' bytes 1F and 20 gives "001A  1F  -  20".
                HexStr = i.ToString("X4").PadLeft(4, "0").PadRight(6, " ")
                Temp = HexStr & Byte2Hex1 & "  -  " & Byte2Hex2 & vbCrLf
                tb_Diff1.Text += Temp
            End If
            If i > 19 Then ChkSum += Convert.ToInt32(Byte2Hex1, 16)
        Next
        If f1.Length <> f2.Length Then tb_Diff1.Text += "Length  " & f1.Length & "  -  " & f2.Length & vbCrLf

    End Sub

    Private Sub tbFTP_Output_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbFTP_Output.TextChanged

    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Pages are disposed from the highest index down, because each disposed page leaves the
        ' collection and a lower index removed first would shift the later ones.
        Me.TabControl1.TabPages(4).Dispose()
        Me.TabControl1.TabPages(3).Dispose()
        Me.TabControl1.TabPages(2).Dispose()
        Me.IPAddressToolStripMenuItem.Text = "IP Address - (" & My.Settings.IP_Address & ")"
        Me.Text = "IP Address - " & My.Settings.IP_Address

        ' Every FTP method, the demo loader and LoadFromFile's callers read this folder from
        ' My.Settings.DataStoreLocation, so the folder must exist and be stored before any of them
        ' run.
        Dim strDataPath As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Zendarex"

        If (Not My.Computer.FileSystem.DirectoryExists(strDataPath)) Then
            My.Computer.FileSystem.CreateDirectory(strDataPath)
        End If

        My.Settings.DataStoreLocation = strDataPath

        ' The splash and the start button cover the form until cmdStart_Click disposes them.
        SplashScreen.BringToFront()
        cmdStart.BringToFront()

        Dim strVersionNumber As String

        Try
            ' The version string is a fixed prefix plus the deployment minor revision, with "X"
            ' when that cannot be read.
            strVersionNumber = "Version: 1.0.0." & DeploymentMinorRevision()
        Catch ex As Exception
            strVersionNumber = "Version: 1.0.0.X"
        End Try

        lbl_SoftwareVersion.Text = strVersionNumber


    End Sub

    ' Kept apart from Form1_Load: a run-time without My.Application.Deployment fails this method
    ' when it is called, inside the Try above, instead of failing the whole Load handler.
    Private Function DeploymentMinorRevision() As Integer
        Return My.Application.Deployment.CurrentVersion.MinorRevision
    End Function

    Private Sub cmd_RunFTP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_RunFTP.Click


        ' Downloads only; the data is not loaded into the form.
        GetFTP_Server(My.Settings.IP_Address, False)

    End Sub

    ''' <summary>
    ''' Uploads strFileName from strFileLocation. It returns False only when the local file is
    ''' missing; once the script has run it returns True whatever ftp reported.
    ''' </summary>
    Private Function PutFTP_Server(ByVal strIP_Address As String, ByVal strFileName As String, ByVal strFileLocation As String, ByVal bolSupressMessages As Boolean) As Boolean
        Dim strFileToWrite As String = strFileLocation & "\" & strFileName

        If Not (File.Exists(strFileToWrite)) Then
            MessageBox.Show("Error! Can not find file to write. Function failed.", "Zendarex Systems Ltd.", MessageBoxButtons.OK)
            Return False
        End If

        Dim strFTP_Commands As String = ""
        strFTP_Commands += "lcd """ & strFileLocation & """" & vbNewLine
        ' Stripping CR and LF keeps the address on one script line, so it cannot add extra
        ' commands to the script.
        strFTP_Commands += "open " & Replace(Replace(strIP_Address, vbCr, ""), vbLf, "") & vbNewLine
        strFTP_Commands += "nsi" & vbNewLine
        strFTP_Commands += "Put " & strFileName & vbNewLine
        strFTP_Commands += "bye" & vbNewLine
        ' The script is rewritten on each call, so the newest host and file name are always the
        ' ones used.
        File.WriteAllText(strFileLocation & "\FTP_Write.scr", strFTP_Commands)

        Dim strAPP_Start As String = "ftp -s:""" & strFileLocation & "\FTP_Write.scr"""

        ' Shell waits until ftp has ended (30 seconds at most), so the upload is over before the
        ' caller resets the NPC.
        Shell(strAPP_Start, AppWinStyle.Hide, True, 30000)

        ' A further one-second pause after ftp has ended, before returning.
        System.Threading.Thread.Sleep(1000)

        Return True

    End Function

    ''' <summary>
    ''' Downloads FTP_Read.dat from the device into the data folder; the result tells whether the
    ''' file is there afterwards, and messages are shown unless bolSupressMessages is True.
    ''' </summary>
    Private Function GetFTP_Server(ByVal strIP_Address As String, ByVal bolSupressMessages As Boolean) As Boolean
        Dim strDataPath As String = My.Settings.DataStoreLocation
        Dim strFileToRetrieve As String = strDataPath & "\FTP_Read.dat"

        ' Deleting any old copy first means the existence check below can only see a file from
        ' this download.
        If File.Exists(strFileToRetrieve) Then File.Delete(strFileToRetrieve)

        Dim strFTP_Commands As String = ""

        strFTP_Commands += "lcd """ & strDataPath & """" & vbNewLine
        strFTP_Commands += "open " & Replace(Replace(strIP_Address, vbCr, ""), vbLf, "") & vbNewLine
        strFTP_Commands += "nsi" & vbNewLine
        strFTP_Commands += "get FTP_Read.dat" & vbNewLine
        strFTP_Commands += "bye" & vbNewLine
        File.WriteAllText(strDataPath & "\FTP_Read.scr", strFTP_Commands)

        Dim strAPP_Start As String = "ftp -s:""" & strDataPath & "\FTP_Read.scr"""

        ' Shell waits until ftp has ended (30 seconds at most), so the file found below is complete.
        Shell(strAPP_Start, AppWinStyle.Hide, True, 30000)

        System.Threading.Thread.Sleep(1000)

        ' Success is judged by the file existing once ftp has ended.
        If (File.Exists(strFileToRetrieve)) Then
            If Not bolSupressMessages Then MessageBox.Show("Data retrieve from NPC successful.", "Zendarex Systems Ltd.", MessageBoxButtons.OK)
        Else
            If Not bolSupressMessages Then MessageBox.Show("Warning, failed to retrieve data from NPC, please ensure you have the correct IP address and try again.", "Zendarex Systems Ltd.", MessageBoxButtons.OK)
            Return False
        End If

        Return True


    End Function

    ''' <summary>
    ''' Runs a script that deletes the file "boot" on the device and returns True without checking
    ''' the outcome.
    ''' </summary>
    Private Function ResetNPC(ByVal strIP_Address As String) As Boolean
        Dim strDataPath As String = My.Settings.DataStoreLocation


        Dim strFTP_Commands As String = ""

        strFTP_Commands += "lcd """ & strDataPath & """" & vbNewLine
        strFTP_Commands += "open " & Replace(Replace(strIP_Address, vbCr, ""), vbLf, "") & vbNewLine
        strFTP_Commands += "nsi" & vbNewLine
        strFTP_Commands += "del boot" & vbNewLine
        strFTP_Commands += "bye" & vbNewLine
        File.WriteAllText(strDataPath & "\FTP_DelBoot.scr", strFTP_Commands)

        Dim strAPP_Start As String = "ftp -s:""" & strDataPath & "\FTP_DelBoot.scr"""

        ' No wait argument here, so Shell returns as soon as ftp starts and only the one-second
        ' sleep follows.
        Shell(strAPP_Start, AppWinStyle.Hide)
        System.Threading.Thread.Sleep(1000)

        Return True


    End Function


    ''' <summary>
    ''' Accepts only a file of exactly 37312 bytes; any other size shows a warning and leaves the
    ''' current settings and controls as they were.
    ''' </summary>
    Private Sub LoadFromFile(ByVal strFilePath As String)

        '***** Read the data from the preloaded file ************************************
        Dim Event_Number As Short
        Dim ConfigBin() As Byte = System.IO.File.ReadAllBytes(strFilePath)

        If Not ConfigBin.Length = 37312 Then
            MessageBox.Show("Warning, the file you opened is not a NPC config file, please select another file and try again.", "Zendarex Systems Ltd.", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        NPC_Settings.Load_NPC_Config = ConfigBin
        ' A loaded config ends demo mode, so a file loaded after the demo can be written to the
        ' device; Load Demo sets it again afterwards.
        bolDemoMode = False

        Dim loc As Point
        loc = New Point()
        loc.X = 5 : loc.Y = 0

        'Clear all displayed schEvents so they can be reloaded.
        pan_Events.Controls.Clear()

        ' Creates event controls 1 to 39 stacked at X 5 and Y = number*20+10, so event 1 sits at
        ' 30 and event 39 at 790.
        For Event_Number = 1 To 39
            Dim SE As New SchedEvent()
            SE.GetSet_EventNumber = Event_Number

            Dim SchedEventSettings As structSchedEvent
            SchedEventSettings = NPC_Settings(Event_Number)
            SE.EventSettings = SchedEventSettings


            SE.SetupDisplay()
            loc.Y = Event_Number * 20 + 10
            SE.Location = loc
            ' Wires each control to the form so edits flow back into NPC_Settings and enable
            ' writing.
            AddHandler SE.event_SettingsChanged, AddressOf Me.event_SettingsChanged_Raised

            pan_Events.Controls.Add(SE)
        Next

        lbl_TimeServer.Text = "Time Server - " & NPC_Settings.GetSet_TimeServer
        lbl_HostName.Text = "Host Name - " & NPC_Settings.GetSet_HostName

        ' The labels are refreshed from the newly loaded settings.
        BACnet_DisplaySettings()
        Display_NetworkSettings()
        TimeAndLocation_Settings()

    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()

    End Sub

    Private Sub IPAddressToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IPAddressToolStripMenuItem.Click
        Dim DialogBoxResult As DialogResult
        Dim frm_InputIPAddress As New Input_IP_Address()

        ' The dialog is seeded with the stored address; only OK stores the new one, but the menu
        ' text and caption are refreshed either way.
        frm_InputIPAddress.GetSet_IP_Address = My.Settings.IP_Address
        DialogBoxResult = frm_InputIPAddress.ShowDialog()

        If DialogBoxResult = Windows.Forms.DialogResult.OK Then
            My.Settings.IP_Address = frm_InputIPAddress.GetSet_IP_Address
        End If

        Me.IPAddressToolStripMenuItem.Text = "IP Address - (" & My.Settings.IP_Address & ")"
        Me.Text = "IP Address - " & My.Settings.IP_Address

    End Sub

    Private Sub cmd_GetDataFromNPC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_GetDataFromNPC.Click
        Dim bolGotData As Boolean = GetFTP_Server(My.Settings.IP_Address, False)

        If Not bolGotData Then Exit Sub
        ' A fresh download matches the device, so the write button starts disabled until an edit
        ' enables it.
        LoadFromFile(My.Settings.DataStoreLocation & "\FTP_Read.dat")
        cmd_WriteDataToNPC.Enabled = False
        TabControl1.Enabled = True
        bolDemoMode = False

    End Sub

    ''' <summary>
    ''' Saves the current config image as FTP_Write.dat, uploads it without messages, then resets
    ''' the device.
    ''' </summary>
    Private Sub cmd_WriteDataToNPC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_WriteDataToNPC.Click
        Dim strFileToStoreOn As String
        Dim ConfigBin() As Byte = NPC_Settings.Load_NPC_Config
        Try
            ' If Load_NPC_Config gives Nothing, reading Length throws and the Catch shows the
            ' second warning instead.
            If Not ConfigBin.Length = 37312 Then
                MessageBox.Show("Warning, No data to store", "Zendarex Systems Ltd.", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Sub
            End If

        Catch e2 As Exception
            MessageBox.Show("Warning, Nothing no data to store", "Zendarex Systems Ltd.", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub

        End Try

        strFileToStoreOn = My.Settings.DataStoreLocation & "\" & "FTP_Write" & ".dat"
        File.WriteAllBytes(strFileToStoreOn, ConfigBin)

        ' The upload's result is not checked before the reset.
        PutFTP_Server(My.Settings.IP_Address, "FTP_Write.dat", My.Settings.DataStoreLocation, True)
        ' The reset runs once the upload's ftp has ended.
        ResetNPC(My.Settings.IP_Address)
        cmd_WriteDataToNPC.Enabled = False

    End Sub


    ''' <summary>
    ''' Hashes each file with MD5 and compares the two digests as strings; a missing path throws
    ''' before any file is opened.
    ''' </summary>
    Public Function CompareFiles(ByVal FileFullPath1 As String, ByVal FileFullPath2 As String) As Boolean
        Dim file1 As Byte()
        Dim file2 As Byte()
        Dim md5 As New System.Security.Cryptography.MD5CryptoServiceProvider()
        ' Latin-1 maps each byte to one character and back, so no byte is lost as '?'.
        Dim enc As System.Text.Encoding = System.Text.Encoding.GetEncoding(28591)

        If Not System.IO.File.Exists(FileFullPath1) Then
            Throw New Exception(FileFullPath1 & " doesn't exist")
        End If
        If Not System.IO.File.Exists(FileFullPath2) Then
            Throw New Exception(FileFullPath2 & " doesn't exist")
        End If

        Try

            Dim filestream As New System.IO.FileStream(FileFullPath1, System.IO.FileMode.Open)
            Dim streamreader As New System.IO.StreamReader(filestream, enc, False)

            'Read bytes from file
            file1 = enc.GetBytes(streamreader.ReadToEnd())
            ' With Latin-1 each hash byte becomes one character, so equal strings mean equal
            ' digests.
            Dim md5hash1 As String = enc.GetString(md5.ComputeHash(file1))

            streamreader.Close()
            filestream.Close()

            filestream = New System.IO.FileStream(FileFullPath2, System.IO.FileMode.Open)
            streamreader = New System.IO.StreamReader(filestream, enc, False)
            file2 = enc.GetBytes(streamreader.ReadToEnd())

            Dim md5hash2 As String = enc.GetString(md5.ComputeHash(file2))
            'Compare values
            CompareFiles = (md5hash1 = md5hash2)

            streamreader.Close()
            filestream.Close()

            file1 = Nothing
            file2 = Nothing
        Catch ex As Exception
            ' Exceptions from opening or reading are passed on to the caller.
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' Performs a silent download and judges the link only by whether FTP_Read.dat exists
    ''' afterwards; the downloaded data is not loaded.
    ''' </summary>
    Private Sub CheckCommsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckCommsToolStripMenuItem.Click
        Dim strDataPath As String = My.Settings.DataStoreLocation

        Dim strFileToRetrieve As String = strDataPath & "\FTP_Read.dat"

        If File.Exists(strFileToRetrieve) Then File.Delete(strFileToRetrieve)

        GetFTP_Server(My.Settings.IP_Address, True)

        System.Threading.Thread.Sleep(1000)

        If (File.Exists(strFileToRetrieve)) Then
            MessageBox.Show("Comms check was successful.", "Zendarex Systems Ltd.", MessageBoxButtons.OK)
        Else
            MessageBox.Show("No comms, check IP address and try again.", "Zendarex Systems Ltd.", MessageBoxButtons.OK)
        End If


    End Sub

    ''' <summary>
    ''' Strips whole weeks, days, hours and minutes in turn with integer division: 700000 gives 1
    ''' week, 8800 left after 1 day, 2 hours, 26 minutes and 40 seconds, returned as "1:1:2:26:40"
    ''' with no zero padding.
    ''' </summary>
    Function DHMS(ByVal intSeconds As Long) As String
        'Function: DHMS
        'Purpose: Converts seconds to Weeks Days Hours Minutes Seconds
        'Format: W:D:H:M:S
        Dim lngWeeks As Long
        Dim lngDays As Long
        Dim lngHours As Long
        Dim lngMinutes As Long
        Dim strTemp As String

        strTemp = ""

        lngWeeks = intSeconds \ 604800
        intSeconds = intSeconds - lngWeeks * 604800

        lngDays = intSeconds \ 86400
        intSeconds = intSeconds - lngDays * 86400

        lngHours = intSeconds \ 3600
        intSeconds = intSeconds - lngHours * 3600

        lngMinutes = intSeconds \ 60
        intSeconds = intSeconds - lngMinutes * 60

        strTemp = lngWeeks & ":" & lngDays & ":" & lngHours & ":" & lngMinutes & ":" & intSeconds
        DHMS = strTemp

    End Function

    Private Sub cmd_TimeAndLocation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MessageBox.Show(NPC_Settings.GetSet_TimeServer)
        NPC_Settings.GetSet_TimeServer = "64.90.182.55"
    End Sub

    Private Sub SaveToFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToFileToolStripMenuItem.Click
        ' Saving to a file is handled entirely by NPC_Settings.
        NPC_Settings.SaveToFile()

    End Sub

    Private Sub LoadFromFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadFromFileToolStripMenuItem.Click
        Dim strFilePath As String

        Dim DialogBoxResult As DialogResult

        'Cause the Open dialog box to be displayed using the ShowDialog method.
        DialogBoxResult = OpenFileDialog1.ShowDialog()

        ' Cancel leaves before anything is loaded.
        If DialogBoxResult <> Windows.Forms.DialogResult.OK Then
            Exit Sub
        Else
            strFilePath = OpenFileDialog1.FileName

        End If

        Call LoadFromFile(strFilePath)
        ' The tabs are enabled even when LoadFromFile rejected the file for its size.
        TabControl1.Enabled = True

    End Sub

    Private Sub LoadDemoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoadDemoToolStripMenuItem.Click
        '***** Store the bin file of the demo setup data *********************************
        Dim Demo_Bin() As Byte = My.Resources.DemoSetup
        Dim FileToStoreOn As String = My.Settings.DataStoreLocation & "\" & "DemoSetup" & ".dat"
        File.WriteAllBytes(FileToStoreOn, Demo_Bin)
        LoadFromFile(FileToStoreOn)
        TabControl1.Enabled = True
        cmd_WriteDataToNPC.Enabled = False
        ' Must follow LoadFromFile, which clears the flag; set last, it keeps the write button off
        ' for the demo data.
        bolDemoMode = True

    End Sub

    Private Sub cmd_WriteDataToNPC_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_WriteDataToNPC.EnabledChanged
        ' Setting Enabled to False raises this event again, but Enabled is then False, so the
        ' handler stops there.
        If bolDemoMode Then If cmd_WriteDataToNPC.Enabled Then cmd_WriteDataToNPC.Enabled = False

    End Sub


    Private Sub cmd_NetworkSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_NetworkSettings.Click
        Dim NetworkSettingsDialog As New NetworkSettings_Dialog()
        Dim result As System.Windows.Forms.DialogResult
        ' The dialog is seeded from the label texts, so the labels must already show the current
        ' settings, as Display_NetworkSettings ensures.
        NetworkSettingsDialog.GetSet_HardCoded_IP_Address = lbl_HardCodeIP_Address.Text
        NetworkSettingsDialog.GetSet_HardCoded_IP_Mask = lbl_HardCodedIP_Mask.Text

        ' Only the exact text "Yes" counts as DHCP on.
        If lbl_DHCP_YesNo.Text = "Yes" Then
            NetworkSettingsDialog.GetSet_DHCP_YESnNO = True
        Else
            NetworkSettingsDialog.GetSet_DHCP_YESnNO = False
        End If

        result = NetworkSettingsDialog.ShowDialog()

        If result = Windows.Forms.DialogResult.OK Then
            NPC_Settings.GetSet_Network_HardIP = NetworkSettingsDialog.GetSet_HardCoded_IP_Address
            NPC_Settings.GetSet_Network_HardIP_Mask = NetworkSettingsDialog.GetSet_HardCoded_IP_Mask
            NPC_Settings.GetSet_Network_DHCP = NetworkSettingsDialog.GetSet_DHCP_YESnNO
            Display_NetworkSettings()
            cmd_WriteDataToNPC.Enabled = True
        End If
    End Sub

    Private Sub Display_NetworkSettings()
        ' Shows the address this program connects to, taken from My.Settings, beside the device's
        ' own hard-coded address and mask.
        lbl_IP_Address.Text = My.Settings.IP_Address
        lbl_HardCodeIP_Address.Text = NPC_Settings.GetSet_Network_HardIP
        lbl_HardCodedIP_Mask.Text = NPC_Settings.GetSet_Network_HardIP_Mask

        If NPC_Settings.GetSet_Network_DHCP Then lbl_DHCP_YesNo.Text = "Yes" Else lbl_DHCP_YesNo.Text = "No"

    End Sub

    Private Sub cmd_BACnetSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_BACnetSettings.Click
        Dim BACnetSetupDialog As New BACnet_SetupDialog()
        Dim result As System.Windows.Forms.DialogResult

        ' The dialog is given the settings object; on OK the field is replaced by whatever the
        ' dialog returns.
        BACnetSetupDialog.GetSet_Settings = NPC_Settings


        result = BACnetSetupDialog.ShowDialog()

        If result = Windows.Forms.DialogResult.OK Then
            NPC_Settings = BACnetSetupDialog.GetSet_Settings
            BACnet_DisplaySettings()
            cmd_WriteDataToNPC.Enabled = True

        End If
    End Sub


    Private Sub BACnet_DisplaySettings()
        Dim BACnet_ID As Integer
        Dim BACnet_LearnAs As Short
        Dim BACnet_Priority As Short

        ' Type code 1 shows IP, 2 shows Ethernet, any other value None.
        Select Case NPC_Settings.GetSet_BACnet_Type
            Case 1
                lbl_BACnet_Over.Text = "IP"
            Case 2
                lbl_BACnet_Over.Text = "Ethernet"
            Case Else
                lbl_BACnet_Over.Text = "None"
        End Select

        BACnet_ID = NPC_Settings.GetSet_BACnet_ID
        lbl_BACnet_ID.Text = BACnet_ID

        BACnet_Priority = NPC_Settings.GetSet_BACnet_Priority
        lbl_BACnet_Proritiy.Text = BACnet_Priority

        BACnet_LearnAs = NPC_Settings.GetSet_BACnet_LearnAs
        ' A LearnAs of 0 shows "A0"; any other value shows "B0".
        If BACnet_LearnAs = 0 Then lbl_BACnet_LearnAs.Text = "A0" Else lbl_BACnet_LearnAs.Text = "B0"

    End Sub

    Private Sub cmd_TimeAndLocationSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_TimeAndLocationSettings.Click
        Dim TimeAndLocationDialog As New TimeAndLocation
        Dim result As System.Windows.Forms.DialogResult


        ' Only OK stores the dialog's values and enables writing; the labels are refreshed either
        ' way.
        TimeAndLocationDialog.GetSet_TimeZone = NPC_Settings.GetSet_Location_TimeZone
        TimeAndLocationDialog.GetSet_DayLightSaving = NPC_Settings.GetSet_Location_DaylightSaving
        TimeAndLocationDialog.GetSet_LonLat = NPC_Settings.GetSet_Location_LatLong

        result = TimeAndLocationDialog.ShowDialog()

        If result = Windows.Forms.DialogResult.OK Then
            NPC_Settings.GetSet_Location_TimeZone = TimeAndLocationDialog.GetSet_TimeZone
            NPC_Settings.GetSet_Location_DaylightSaving = TimeAndLocationDialog.GetSet_DayLightSaving
            NPC_Settings.GetSet_Location_LatLong = TimeAndLocationDialog.GetSet_LonLat

            cmd_WriteDataToNPC.Enabled = True


        End If
        TimeAndLocation_Settings()

    End Sub

    Private Sub TimeAndLocation_Settings()
        ' An unshown dialog instance is used only to turn the stored time-zone and daylight-saving
        ' codes into display text.
        Dim TimeAndLocationDialog As New TimeAndLocation
        TimeAndLocationDialog.GetSet_TimeZone = NPC_Settings.GetSet_Location_TimeZone
        TimeAndLocationDialog.GetSet_DayLightSaving = NPC_Settings.GetSet_Location_DaylightSaving
        lbl_TimeZone.Text = TimeAndLocationDialog.Get_TimeZone_text
        lbl_DaylightSavings.Text = TimeAndLocationDialog.Get_DayLightSaving_Text
        lbl_LongLat.Text = NPC_Settings.GetSet_Location_LatLong

    End Sub


    Private Sub cmd_ChangeHostName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_ChangeHostName.Click
        Dim TextInputDialog As New TextInput_Dialog()
        Dim result As System.Windows.Forms.DialogResult

        TextInputDialog.GetSet_InputString = NPC_Settings.GetSet_HostName
        TextInputDialog.Text = "Change Host Name"
        TextInputDialog.lbl_Instructions.Text = "Please type your host name in the text box below."
        ' Twelve is passed to the dialog as the host name's character count.
        TextInputDialog.GetSet_NumberOfChars = 12

        result = TextInputDialog.ShowDialog()

        If result = Windows.Forms.DialogResult.OK Then
            NPC_Settings.GetSet_HostName = TextInputDialog.GetSet_InputString
            lbl_HostName.Text = "Host Name - " & NPC_Settings.GetSet_HostName
            cmd_WriteDataToNPC.Enabled = True
        End If


    End Sub

    Private Sub cmd_TimeServer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_TimeServer.Click
        Dim TimeServer As New Input_IP_Address()
        Dim result As System.Windows.Forms.DialogResult
        ' Reuses the address input dialog with its own caption and hint; on OK the label shows the
        ' new address and it is stored.
        TimeServer.Text = "Time Server IP Address"
        TimeServer.lbl_Text.Text = "A working example of a time server is 64.90.182.55"
        TimeServer.GetSet_IP_Address = NPC_Settings.GetSet_TimeServer
        result = TimeServer.ShowDialog
        If result = Windows.Forms.DialogResult.OK Then
            lbl_TimeServer.Text = "Time Server - " & TimeServer.GetSet_IP_Address
            NPC_Settings.GetSet_TimeServer = TimeServer.GetSet_IP_Address
            cmd_WriteDataToNPC.Enabled = True
        End If

    End Sub

    Private Sub cmdStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStart.Click

        ' Disposing both removes them from the form, uncovering the controls behind them.
        SplashScreen.Dispose()
        cmdStart.Dispose()
    End Sub
End Class
