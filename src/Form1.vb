' Lets the user pick a file, shows ten Single values stored at fixed byte offsets in it, and
' writes edited values back to the same offsets. Button1 opens the file through OpenExe, puts its
' path in pathBox, reads the ten values into TextBox1 to TextBox10 and enables those boxes and
' Button2; a failed load disables them again. Button2 parses each box with the invariant culture
' and passes the number to the matching WriteSpeedN, which reopens the file named in pathBox and
' overwrites four bytes at that method's offset. The KeyPress handlers filter typing in the ten
' boxes and switch Button2 on or off, and Button3 shows AboutBox1.
Imports System.IO

Public Class Form1
    ''' <summary>
    ''' Writes n over the four bytes starting at offset 521814 of the file named in pathBox, the
    ''' value Button1_Click loads into TextBox1. FileMode.Open requires the file to exist and, with
    ''' no access given, opens it for reading and writing, so a missing or read-only file throws and
    ''' Button2_Click shows the message. When the offset lies inside the file its length is
    ''' unchanged; only these four bytes differ afterwards.
    ''' </summary>
    Private Sub WriteSpeed1(ByVal n As Single)
        Using stream As New FileStream(pathBox.Text, FileMode.Open)
            Using writer As New BinaryWriter(stream)
                ' BinaryWriter writes at the stream's current position, so the seek must come
                ' first; Write(Single) then emits the four IEEE 754 bytes in little-endian order,
                ' the same layout ReadSingle reads back in Button1_Click.
                stream.Seek(521814, SeekOrigin.Begin)
                writer.Write(n)
            End Using
        End Using
    End Sub
    ''' <summary>
    ''' Same as WriteSpeed1 at offset 521823, the second value. The ten offsets step by 9 bytes, so
    ''' each four-byte write, for example 521814 to 521817, leaves the five bytes before the next
    ''' value untouched.
    ''' </summary>
    Private Sub WriteSpeed2(ByVal n As Single)
        Using stream As New FileStream(pathBox.Text, FileMode.Open)
            Using writer As New BinaryWriter(stream)
                stream.Seek(521823, SeekOrigin.Begin)
                writer.Write(n)
            End Using
        End Using
    End Sub
    ''' <summary>
    ''' Same pattern at offset 521832, the value shown in TextBox3.
    ''' </summary>
    Private Sub WriteSpeed3(ByVal n As Single)
        Using stream As New FileStream(pathBox.Text, FileMode.Open)
            Using writer As New BinaryWriter(stream)
                stream.Seek(521832, SeekOrigin.Begin)
                writer.Write(n)
            End Using
        End Using
    End Sub
    ''' <summary>
    ''' Same pattern at offset 521841, the value shown in TextBox4.
    ''' </summary>
    Private Sub WriteSpeed4(ByVal n As Single)
        Using stream As New FileStream(pathBox.Text, FileMode.Open)
            Using writer As New BinaryWriter(stream)
                stream.Seek(521841, SeekOrigin.Begin)
                writer.Write(n)
            End Using
        End Using
    End Sub
    ''' <summary>
    ''' Same pattern at offset 521850, the value shown in TextBox5.
    ''' </summary>
    Private Sub WriteSpeed5(ByVal n As Single)
        Using stream As New FileStream(pathBox.Text, FileMode.Open)
            Using writer As New BinaryWriter(stream)
                stream.Seek(521850, SeekOrigin.Begin)
                writer.Write(n)
            End Using
        End Using
    End Sub
    ''' <summary>
    ''' Same pattern at offset 521859, the value shown in TextBox6.
    ''' </summary>
    Private Sub WriteSpeed6(ByVal n As Single)
        Using stream As New FileStream(pathBox.Text, FileMode.Open)
            Using writer As New BinaryWriter(stream)
                stream.Seek(521859, SeekOrigin.Begin)
                writer.Write(n)
            End Using
        End Using
    End Sub
    ''' <summary>
    ''' Same pattern at offset 521868, the value shown in TextBox7.
    ''' </summary>
    Private Sub WriteSpeed7(ByVal n As Single)
        Using stream As New FileStream(pathBox.Text, FileMode.Open)
            Using writer As New BinaryWriter(stream)
                stream.Seek(521868, SeekOrigin.Begin)
                writer.Write(n)
            End Using
        End Using
    End Sub
    ''' <summary>
    ''' Same pattern at offset 521877, the value shown in TextBox8.
    ''' </summary>
    Private Sub WriteSpeed8(ByVal n As Single)
        Using stream As New FileStream(pathBox.Text, FileMode.Open)
            Using writer As New BinaryWriter(stream)
                stream.Seek(521877, SeekOrigin.Begin)
                writer.Write(n)
            End Using
        End Using
    End Sub
    ''' <summary>
    ''' Same pattern at offset 521886, the value shown in TextBox9.
    ''' </summary>
    Private Sub WriteSpeed9(ByVal n As Single)
        Using stream As New FileStream(pathBox.Text, FileMode.Open)
            Using writer As New BinaryWriter(stream)
                stream.Seek(521886, SeekOrigin.Begin)
                writer.Write(n)
            End Using
        End Using
    End Sub
    ''' <summary>
    ''' Same pattern at offset 521895, the last of the ten values, shown in TextBox10.
    ''' </summary>
    Private Sub WriteSpeed10(ByVal n As Single)
        Using stream As New FileStream(pathBox.Text, FileMode.Open)
            Using writer As New BinaryWriter(stream)
                stream.Seek(521895, SeekOrigin.Begin)
                writer.Write(n)
            End Using
        End Using
    End Sub
    ''' <summary>
    ''' Loads a file chosen with OpenExe: its path goes to pathBox for the later writes, then the
    ''' ten Singles are read from the same offsets that WriteSpeed1 to WriteSpeed10 write, each
    ''' shown in the box of the same number. Any exception from the dialog, the open or the reads
    ''' ends in the Catch below.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            If OpenExe.ShowDialog = Windows.Forms.DialogResult.OK Then
                pathBox.Text = OpenExe.FileName
                ' The boxes and Apply are enabled before the read. The Catch disables them again if
                ' the read below throws, so Apply never writes to a file that was not read.
                TextBox1.Enabled = True
                TextBox2.Enabled = True
                TextBox3.Enabled = True
                TextBox4.Enabled = True
                TextBox5.Enabled = True
                TextBox6.Enabled = True
                TextBox7.Enabled = True
                TextBox8.Enabled = True
                TextBox9.Enabled = True
                TextBox10.Enabled = True
                Button2.Enabled = True
            Else
                ' A cancelled dialog returns here before anything changes, so pathBox, the box
                ' texts and their enabled state keep whatever the previous load left.
                Exit Sub
            End If
            ' The file is opened by the dialog's file name, which equals pathBox.Text at this
            ' point; like the writers it opens for read and write, and the Using blocks close it
            ' before Apply can open it again.
            Using exeStream As New FileStream(OpenExe.FileName, FileMode.Open)
                Using exeReader As New BinaryReader(exeStream)
                    Dim speed1, speed2, speed3, speed4, speed5, speed6, speed7, speed8, speed9, speed10 As Single
                    ' Each value is fetched by an absolute seek followed by a four-byte read, so
                    ' no read depends on the one before; after reading at 521814 the position is
                    ' 521818, and the next seek moves it to 521823. A file shorter than an offset
                    ' plus four makes ReadSingle throw EndOfStreamException, and boxes filled
                    ' before that keep their new text.
                    exeStream.Seek(521814, SeekOrigin.Begin)
                    speed1 = exeReader.ReadSingle
                    ' The Single becomes text with a period as the decimal separator, whatever the
                    ' culture, as the input filter and Apply expect.
                    TextBox1.Text = speed1.ToString(Globalization.CultureInfo.InvariantCulture)
                    exeStream.Seek(521823, SeekOrigin.Begin)
                    speed2 = exeReader.ReadSingle
                    TextBox2.Text = speed2.ToString(Globalization.CultureInfo.InvariantCulture)
                    exeStream.Seek(521832, SeekOrigin.Begin)
                    speed3 = exeReader.ReadSingle
                    TextBox3.Text = speed3.ToString(Globalization.CultureInfo.InvariantCulture)
                    exeStream.Seek(521841, SeekOrigin.Begin)
                    speed4 = exeReader.ReadSingle
                    TextBox4.Text = speed4.ToString(Globalization.CultureInfo.InvariantCulture)
                    exeStream.Seek(521850, SeekOrigin.Begin)
                    speed5 = exeReader.ReadSingle
                    TextBox5.Text = speed5.ToString(Globalization.CultureInfo.InvariantCulture)
                    exeStream.Seek(521859, SeekOrigin.Begin)
                    speed6 = exeReader.ReadSingle
                    TextBox6.Text = speed6.ToString(Globalization.CultureInfo.InvariantCulture)
                    exeStream.Seek(521868, SeekOrigin.Begin)
                    speed7 = exeReader.ReadSingle
                    TextBox7.Text = speed7.ToString(Globalization.CultureInfo.InvariantCulture)
                    exeStream.Seek(521877, SeekOrigin.Begin)
                    speed8 = exeReader.ReadSingle
                    TextBox8.Text = speed8.ToString(Globalization.CultureInfo.InvariantCulture)
                    exeStream.Seek(521886, SeekOrigin.Begin)
                    speed9 = exeReader.ReadSingle
                    TextBox9.Text = speed9.ToString(Globalization.CultureInfo.InvariantCulture)
                    exeStream.Seek(521895, SeekOrigin.Begin)
                    speed10 = exeReader.ReadSingle
                    TextBox10.Text = speed10.ToString(Globalization.CultureInfo.InvariantCulture)
                End Using
            End Using
        Catch ex As Exception
            ' Only the exception's message is shown. Text already placed in the boxes stays; only
            ' the enabled state of the ten boxes and Button2 is reset.
            MsgBox(ex.Message)
            TextBox1.Enabled = False
            TextBox2.Enabled = False
            TextBox3.Enabled = False
            TextBox4.Enabled = False
            TextBox5.Enabled = False
            TextBox6.Enabled = False
            TextBox7.Enabled = False
            TextBox8.Enabled = False
            TextBox9.Enabled = False
            TextBox10.Enabled = False
            Button2.Enabled = False
        End Try
    End Sub

    ''' <summary>
    ''' Writes the ten box values back to the file in pathBox, box N through WriteSpeedN, in order
    ''' from 1 to 10. Each call parses and writes one value and opens and closes the file on its
    ''' own, so if box 4 fails to parse, the values of boxes 1 to 3 are already in the file and the
    ''' rest are not, and the error message appears instead of the confirmation.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            ' The text is read with a period as the decimal separator, whatever the culture.
            ' Empty or non-numeric text throws FormatException.
            WriteSpeed1(Single.Parse(TextBox1.Text, Globalization.CultureInfo.InvariantCulture))
            WriteSpeed2(Single.Parse(TextBox2.Text, Globalization.CultureInfo.InvariantCulture))
            WriteSpeed3(Single.Parse(TextBox3.Text, Globalization.CultureInfo.InvariantCulture))
            WriteSpeed4(Single.Parse(TextBox4.Text, Globalization.CultureInfo.InvariantCulture))
            WriteSpeed5(Single.Parse(TextBox5.Text, Globalization.CultureInfo.InvariantCulture))
            WriteSpeed6(Single.Parse(TextBox6.Text, Globalization.CultureInfo.InvariantCulture))
            WriteSpeed7(Single.Parse(TextBox7.Text, Globalization.CultureInfo.InvariantCulture))
            WriteSpeed8(Single.Parse(TextBox8.Text, Globalization.CultureInfo.InvariantCulture))
            WriteSpeed9(Single.Parse(TextBox9.Text, Globalization.CultureInfo.InvariantCulture))
            WriteSpeed10(Single.Parse(TextBox10.Text, Globalization.CultureInfo.InvariantCulture))
            ' Reached only when all ten parses and writes returned without an exception.
            MsgBox("all speed has been updated")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Filters keys typed into TextBox1 by character code: backspace (8) passes untouched, a period
    ''' (46) passes only under the rule below, a digit (48 to 57) passes, clears the error mark and
    ''' enables Button2, and any other key is swallowed, marks TextBox1 and disables Button2. Text
    ''' set by Button1_Click does not raise KeyPress, so it is not checked here.
    ''' </summary>
    Private Sub TextBox1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        If Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If Asc(e.KeyChar) = 46 Then
                ' A period is refused when the text already has one or when the number before it
                ' is 99 or more; Val reads the leading number, so text 12 gives Val("12.") = 12
                ' and the period is let through, while 150 gives 150 and it is refused. VB's Or
                ' evaluates both sides either way.
                If TextBox1.Text.IndexOf(".") <> -1 Or Val(TextBox1.Text.Trim & e.KeyChar) >= 99 Then
                    e.Handled = True
                Else
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
        End If
        ' A refused period also arrives here, since 46 is below 48, so it too marks the box and
        ' disables Button2.
        If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
            e.Handled = True
            ErrorProvider1.SetError(TextBox1, "please put an Integer only")
            Button2.Enabled = False
        Else
            ' ErrorProvider1.Clear removes the mark from every box, not only this one, and
            ' Button2's state follows the last key handled in any of the ten boxes.
            ErrorProvider1.Clear()
            Button2.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same filter as TextBox1_KeyPress, applied to TextBox2 and marking TextBox2 on a rejected
    ''' key.
    ''' </summary>
    Private Sub TextBox2_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2.KeyPress
        If Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If Asc(e.KeyChar) = 46 Then
                If TextBox2.Text.IndexOf(".") <> -1 Or Val(TextBox2.Text.Trim & e.KeyChar) >= 99 Then
                    e.Handled = True
                Else
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
        End If
        If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
            e.Handled = True
            ErrorProvider1.SetError(TextBox2, "please put an Integer only")
            Button2.Enabled = False
        Else
            ErrorProvider1.Clear()
            Button2.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same filter as TextBox1_KeyPress, applied to TextBox3.
    ''' </summary>
    Private Sub TextBox3_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox3.KeyPress
        If Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If Asc(e.KeyChar) = 46 Then
                If TextBox3.Text.IndexOf(".") <> -1 Or Val(TextBox3.Text.Trim & e.KeyChar) >= 99 Then
                    e.Handled = True
                Else
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
        End If
        If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
            e.Handled = True
            ErrorProvider1.SetError(TextBox3, "please put an Integer only")
            Button2.Enabled = False
        Else
            ErrorProvider1.Clear()
            Button2.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same filter as TextBox1_KeyPress, applied to TextBox4.
    ''' </summary>
    Private Sub TextBox4_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox4.KeyPress
        If Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If Asc(e.KeyChar) = 46 Then
                If TextBox4.Text.IndexOf(".") <> -1 Or Val(TextBox4.Text.Trim & e.KeyChar) >= 99 Then
                    e.Handled = True
                Else
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
        End If
        If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
            e.Handled = True
            ErrorProvider1.SetError(TextBox4, "please put an Integer only")
            Button2.Enabled = False
        Else
            ErrorProvider1.Clear()
            Button2.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same filter as TextBox1_KeyPress, applied to TextBox5.
    ''' </summary>
    Private Sub TextBox5_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox5.KeyPress
        If Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If Asc(e.KeyChar) = 46 Then
                If TextBox5.Text.IndexOf(".") <> -1 Or Val(TextBox5.Text.Trim & e.KeyChar) >= 99 Then
                    e.Handled = True
                Else
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
        End If
        If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
            e.Handled = True
            ErrorProvider1.SetError(TextBox5, "please put an Integer only")
            Button2.Enabled = False
        Else
            ErrorProvider1.Clear()
            Button2.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same filter as TextBox1_KeyPress, applied to TextBox6.
    ''' </summary>
    Private Sub TextBox6_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox6.KeyPress
        If Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If Asc(e.KeyChar) = 46 Then
                If TextBox6.Text.IndexOf(".") <> -1 Or Val(TextBox6.Text.Trim & e.KeyChar) >= 99 Then
                    e.Handled = True
                Else
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
        End If
        If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
            e.Handled = True
            ErrorProvider1.SetError(TextBox6, "please put an Integer only")
            Button2.Enabled = False
        Else
            ErrorProvider1.Clear()
            Button2.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same filter as TextBox1_KeyPress, applied to TextBox7.
    ''' </summary>
    Private Sub TextBox7_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox7.KeyPress
        If Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If Asc(e.KeyChar) = 46 Then
                If TextBox7.Text.IndexOf(".") <> -1 Or Val(TextBox7.Text.Trim & e.KeyChar) >= 99 Then
                    e.Handled = True
                Else
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
        End If
        If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
            e.Handled = True
            ErrorProvider1.SetError(TextBox7, "please put an Integer only")
            Button2.Enabled = False
        Else
            ErrorProvider1.Clear()
            Button2.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same filter as TextBox1_KeyPress, applied to TextBox8.
    ''' </summary>
    Private Sub TextBox8_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox8.KeyPress
        If Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If Asc(e.KeyChar) = 46 Then
                If TextBox8.Text.IndexOf(".") <> -1 Or Val(TextBox8.Text.Trim & e.KeyChar) >= 99 Then
                    e.Handled = True
                Else
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
        End If
        If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
            e.Handled = True
            ErrorProvider1.SetError(TextBox8, "please put an Integer only")
            Button2.Enabled = False
        Else
            ErrorProvider1.Clear()
            Button2.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same filter as TextBox1_KeyPress, applied to TextBox9.
    ''' </summary>
    Private Sub TextBox9_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox9.KeyPress
        If Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If Asc(e.KeyChar) = 46 Then
                If TextBox9.Text.IndexOf(".") <> -1 Or Val(TextBox9.Text.Trim & e.KeyChar) >= 99 Then
                    e.Handled = True
                Else
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
        End If
        If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
            e.Handled = True
            ErrorProvider1.SetError(TextBox9, "please put an Integer only")
            Button2.Enabled = False
        Else
            ErrorProvider1.Clear()
            Button2.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same filter as TextBox1_KeyPress, applied to TextBox10; a digit here re-enables Button2 even
    ''' if another box still holds a rejected entry's mark, which Clear has removed.
    ''' </summary>
    Private Sub TextBox10_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox10.KeyPress
        If Asc(e.KeyChar) = 8 Or Asc(e.KeyChar) = 46 Then
            If Asc(e.KeyChar) = 46 Then
                If TextBox10.Text.IndexOf(".") <> -1 Or Val(TextBox10.Text.Trim & e.KeyChar) >= 99 Then
                    e.Handled = True
                Else
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
        End If
        If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
            e.Handled = True
            ErrorProvider1.SetError(TextBox10, "please put an Integer only")
            Button2.Enabled = False
        Else
            ErrorProvider1.Clear()
            Button2.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Shows AboutBox1 as a modal dialog, so this handler returns only after that box is closed.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        AboutBox1.ShowDialog()
    End Sub
End Class
