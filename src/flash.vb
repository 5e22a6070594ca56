''' <summary>
''' Sends a chosen firmware file to the converter's boot loader through main.CommS, 64 bytes per
''' message, then sends an end message; if that is acknowledged, FlashPerformed is set and the form
''' closes. ButtonSelect stores the path in FileName and enables ButtonProgram. ButtonProgram first
''' asks the running converter to enter its boot loader, while StartBootmodeFlash goes from the
''' chooser straight to Program.
''' </summary>
Public Class flash
    ''' <summary>
    ''' The firmware file is sent to the converter's boot loader in blocks of 64 bytes, each
    ''' acknowledged (stubs/converter documents the boot loader).
    ''' </summary>
    Private FileName As String = ""

    Private Sub ButtonSelect_Click(sender As Object, e As EventArgs) Handles ButtonSelect.Click
        If IO.Directory.Exists(PathSoftwareFiles_Last) Then
            OpenFileDialog1.InitialDirectory = PathSoftwareFiles_Last
        Else
            OpenFileDialog1.InitialDirectory = PathSoftwareFiles
        End If
        OpenFileDialog1.Title = "Select firmware file"
        OpenFileDialog1.FileName = ""
        ' A cancelled chooser leaves FileName and ButtonProgram as they were.
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        FileName = OpenFileDialog1.FileName
        LabelFile.Text = NamefromPath(FileName, True)
        PathSoftwareFiles_Last = PathfromPath(FileName)
        SaveSetting(Application.ProductName, "Path", "Software_Last", PathSoftwareFiles_Last)
        ButtonProgram.Enabled = True
    End Sub

    Private Sub ButtonProgram_Click(sender As Object, e As EventArgs) Handles ButtonProgram.Click
        ' The running converter is asked to enter its boot loader first.
        If main.CommS(2, 0, 1000, "þB") Then Program()
    End Sub

    ''' <summary>
    ''' Programs a converter that is already in its boot loader: a file is chosen and sent.
    ''' </summary>
    Public Sub StartBootmodeFlash()
        ButtonSelect_Click(Nothing, Nothing)
        If FileName <> "" Then Program()
        Me.Close()
    End Sub

    Private Sub Program()
        Dim Image As Byte() = IO.File.ReadAllBytes(FileName)
        ' Rounds up: a 1000-byte file gives (1000 + 63) \ 64 = 16 blocks, and the last block is
        ' 1000 - 15 * 64 = 40 bytes.
        Dim Blocks As Integer = (Image.Length + 63) \ 64
        BlockClose = True
        ButtonProgram.Enabled = False
        ProgressBar1.Maximum = Math.Max(Blocks, 1)
        For Block As Integer = 0 To Blocks - 1
            Dim Length As Integer = Math.Min(64, Image.Length - Block * 64)
            ' þ is the FE start byte; the block number goes out modulo 256, so block 256 is sent
            ' as 0 again.
            Dim Message As String = "þP" & ChrW(Block And 255) & ChrW(Length)
            Dim Sum As Integer = 0
            For i As Integer = Block * 64 To Block * 64 + Length - 1
                Message &= ChrW(Image(i))
                Sum += Image(i)
            Next
            ' The last byte is the low byte of the data sum, and the two-byte reply must hold 6 in
            ' its second byte; any other reply stops the loop.
            If main.CommS(2, 0, 1000, Message & ChrW(Sum And 255)) = False OrElse Recbuf(1) <> 6 Then
                BlockClose = False
                MsgBox("Block " & Block + 1 & " of " & Blocks & " was refused by the converter: the firmware is not programmed.", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            ProgressBar1.Value = Block + 1
            LabelStatus.Text = "Block " & Block + 1 & " of " & Blocks
        Next
        ' BlockClose is True only while blocks are sent, and is cleared on both ways out of the
        ' loop.
        BlockClose = False
        ' The end message gets a longer wait of 3000 ms.
        If main.CommS(2, 0, 3000, "þX") AndAlso Recbuf(1) = 6 Then
            FlashPerformed = True
            Me.Close()
        Else
            MsgBox("The converter did not accept the firmware.", MsgBoxStyle.Exclamation)
        End If
    End Sub

    Private Sub ButtonClose_Click(sender As Object, e As EventArgs) Handles ButtonClose.Click
        Me.Close()
    End Sub
End Class
