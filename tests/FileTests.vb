''' <summary>
''' Tests of Form1's file menu and its file comparison, each driving a form through Ui and checking
''' labels, messages and the byte image the form holds. Test images are the DemoSetup resource with
''' a host name written as 12 space-padded ASCII bytes at offset 24, and the host name label shows
''' that padding. The answers for the file dialog and the message box are set up before the click
''' that opens them.
''' </summary>
Public Class FileMenuTests

    Private Shared Function ImageWithHostName(ByVal HostName As String) As Byte()
        Dim Image() As Byte = TimeClock.My.Resources.DemoSetup
        Text.Encoding.ASCII.GetBytes(HostName.PadRight(12)).CopyTo(Image, 24)
        Return Image
    End Function

    <Fact>
    Public Sub LoadFromFile_LoadsAConfigAndRefusesAFileOfAnotherSize()
        Dim Main As Form1 = Ui.StartWithFile(ImageWithHostName("FROM FILE"))
        Ui.Run(Sub()
                   Assert.True(Main.TabControl1.Enabled)
                   Assert.Equal(39, Main.pan_Events.Controls.Count)
                   Assert.Equal("Host Name - FROM FILE   ", Main.lbl_HostName.Text)
               End Sub)

        Dim Other As String = Path.GetTempFileName()
        ' New Byte(37310) holds 37311 zero bytes, since VB takes the upper index. The form must
        ' refuse the file with one message and keep the label and image it loaded from the first
        ' file.
        File.WriteAllBytes(Other, New Byte(37310) {})
        Ui.AnswerFile(Other)
        Ui.AnswerMessage()
        Ui.Run(Sub() Main.LoadFromFileToolStripMenuItem.PerformClick())
        Assert.Contains("not a NPC config file", Ui.Messages.Single())
        Assert.Equal("Host Name - FROM FILE   ", Ui.Run(Function() Main.lbl_HostName.Text))
        Assert.Equal(ImageWithHostName("FROM FILE"), Ui.Image(Main))
    End Sub

    <Fact>
    Public Sub SaveToFile_WritesTheEditedImageAndCancelWritesNothing()
        Dim Main As Form1 = Ui.StartWithDemo()
        Ui.ChangeHostName(Main, "SAVED")

        Dim Target As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".dat")
        ' Answering the save dialog with Nothing stands for Cancel, so the fresh GUID-named path
        ' must still not exist afterwards.
        Ui.AnswerFile(Nothing)
        Ui.Run(Sub() Main.SaveToFileToolStripMenuItem.PerformClick())
        Assert.False(File.Exists(Target))
        Ui.AnswerFile(Target)
        Ui.Run(Sub() Main.SaveToFileToolStripMenuItem.PerformClick())
        ' The saved file must equal the demo image with only the host name bytes changed to SAVED.
        Assert.Equal(ImageWithHostName("SAVED"), File.ReadAllBytes(Target))
    End Sub

End Class

Public Class CompareFilesTests

    <Fact>
    Public Sub CompareFiles_TellsApartFilesThatDifferOnlyInBytesAbove127()
        Dim Main As Form1 = Ui.StartForm1()
        Dim First As String = Path.GetTempFileName()
        Dim Same As String = Path.GetTempFileName()
        Dim Other As String = Path.GetTempFileName()
        ' 200 and 201 both decode to '?' under ASCII, so only a byte-by-byte comparison tells
        ' First from Other, while First and Same must match.
        File.WriteAllBytes(First, New Byte() {65, 200, 66})
        File.WriteAllBytes(Same, New Byte() {65, 200, 66})
        File.WriteAllBytes(Other, New Byte() {65, 201, 66})

        Assert.True(Ui.Run(Function() Main.CompareFiles(First, Same)))
        Assert.False(Ui.Run(Function() Main.CompareFiles(First, Other)))
    End Sub

End Class
