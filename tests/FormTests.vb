Imports System.Reflection

''' <summary>
''' Start, Search, Apply Speed, the input filter and About, through Form1 as the program uses it.
''' One class, so that the tests run one after another on the thread that made the forms.
''' </summary>
Public Class FormTests
    Implements IDisposable

    ''' <summary>
    ''' Each test instance gets its own temporary path, because xUnit builds a new instance per test
    ''' and Dispose deletes the file afterwards.
    ''' </summary>
    Private ReadOnly exe As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".exe")

    ''' <summary>
    ''' The field initializer runs before the constructor body, so this holds the culture from
    ''' before the switch to de-DE, and Dispose restores it.
    ''' </summary>
    Private ReadOnly culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture

    ''' <summary>The tests run under a culture whose decimal separator is a comma.</summary>
    Public Sub New()
        ' Under this culture, the Search and Apply tests check that the boxes still show and
        ' accept a period as the decimal point.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Threading.Thread.CurrentThread.CurrentCulture = culture
        File.Delete(exe)
    End Sub

    ''' <summary>
    ''' Runs act while a timer answers each modal box that opens over form by clicking its
    ''' AcceptButton. Returns what each box showed: a MsgBox's message, else its title.
    ''' </summary>
    Private Shared Function Answering(form As Form, act As Action) As List(Of String)
        Dim shown As New List(Of String)
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                ' The tick runs on the UI thread inside the modal box's own message loop, so it
                ' can find the box even though act is still blocked.
                Dim box = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f IsNot form AndAlso f.Modal AndAlso f.Visible)
                ' No modal box is open yet, so the timer keeps ticking and tries again on the next
                ' tick.
                If box Is Nothing Then Return
                ' A MsgBox form has this private field and it holds the message, so the message is
                ' recorded; any other form has no such field, so its Text (title) is recorded
                ' instead.
                Dim message = box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                shown.Add(If(message Is Nothing, box.Text, CStr(message.GetValue(box))))
                box.AcceptButton.PerformClick()
            End Sub
        timer.Start()
        act()
        ' PerformClick runs the click handler synchronously, so act returns only after the boxes
        ' it opened have been closed.
        timer.Dispose()
        Return shown
    End Function

    ''' <summary>Browses for exe with Search, as the user would.</summary>
    Private Function Search(form As Form1) As List(Of String)
        form.OpenExe.FileName = exe
        ' FileName is set before the click so that the browse step picks up exe.
        Return Answering(form, Sub() form.Button1.PerformClick())
    End Function

    ''' <summary>
    ''' The order of this array maps index k to preset k, so TextBox5 is preset 4.
    ''' </summary>
    Private Shared Function Boxes(form As Form1) As TextBox()
        Return {form.TextBox1, form.TextBox2, form.TextBox3, form.TextBox4, form.TextBox5,
                form.TextBox6, form.TextBox7, form.TextBox8, form.TextBox9, form.TextBox10}
    End Function

    ''' <summary>Writes a file with preset k = k + 1.5 at 521814 + 9*k.</summary>
    Private Sub WriteExe()
        ' The array has 530000 bytes, all zero except the ten Singles written below.
        Dim bytes(529999) As Byte
        For k = 0 To 9
            ' Presets sit 9 bytes apart; for example, k = 3 writes 4.5F at 521814 + 27 = 521841.
            BitConverter.GetBytes(k + 1.5F).CopyTo(bytes, 521814 + 9 * k)
        Next
        File.WriteAllBytes(exe, bytes)
    End Sub

    Private Function ReadPreset(k As Integer) As Single
        Return BitConverter.ToSingle(File.ReadAllBytes(exe), 521814 + 9 * k)
    End Function

    <Fact>
    Public Sub Start_OpensMainWindowWithDisabledBoxesAndApply()
        Dim main As Form1 = Nothing
        Dim anyEnabled As Boolean = True
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                main = Application.OpenForms.OfType(Of Form1)().FirstOrDefault()
                If main Is Nothing OrElse Not main.Visible Then Return
                timer.Stop()
                ' The enabled state is read before Close, because closing ends Run below.
                anyEnabled = Boxes(main).Any(Function(box) box.Enabled) OrElse main.Button2.Enabled
                main.Close()
            End Sub
        timer.Start()
        ' Run blocks until the main form closes, so the checks below see the values the timer
        ' recorded.
        Global.O2Editor.My.MyProject.Application.Run(New String() {})
        timer.Dispose()
        Assert.Equal("O2Editor", main.Text)
        Assert.False(anyEnabled)
    End Sub

    <Fact>
    Public Sub Search_LoadsTheTenPresetsAndEnablesApply()
        WriteExe()
        Using form As New Form1
            form.Show()
            ' Exactly one box must appear while Search loads the file.
            Assert.Single(Search(form))
            Assert.Equal(exe, form.pathBox.Text)
            For k = 0 To 9
                Assert.True(Boxes(form)(k).Enabled)
                ' For example, k = 0 expects the text "1.5", with a period despite the de-DE
                ' culture.
                Assert.Equal((k + 1) & ".5", Boxes(form)(k).Text)
            Next
            Assert.True(form.Button2.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub Search_FileTooShort_ShowsTheReadError()
        ' The array has 521817 bytes, so the 4-byte preset 0 at 521814 runs one byte past the end.
        File.WriteAllBytes(exe, New Byte(521816) {})
        Using form As New Form1
            form.Show()
            Dim shown = Search(form)
            Assert.Equal(2, shown.Count)
            ' The second box shown must carry the read error.
            Assert.Contains("end of the stream", shown(1))
            Assert.Equal("", form.TextBox1.Text)
            Assert.False(Boxes(form).Any(Function(box) box.Enabled) OrElse form.Button2.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ApplySpeed_WritesEachBoxAtItsOffset()
        WriteExe()
        Using form As New Form1
            form.Show()
            Search(form)
            For k = 0 To 9
                ' For example, k = 2 enters "23.5", and the loop below expects 23.5F at offset
                ' 521832.
                Boxes(form)(k).Text = k * 10 + 3 & ".5"
            Next
            Dim shown = Answering(form, Sub() form.Button2.PerformClick())
            Assert.Equal({"all speed has been updated"}, shown)
            For k = 0 To 9
                Assert.Equal(k * 10 + 3.5F, ReadPreset(k))
            Next
            ' Apply overwrites bytes in place and must not grow the file.
            Assert.Equal(530000, New FileInfo(exe).Length)
        End Using
    End Sub

    <Fact>
    Public Sub ApplySpeed_EmptyBox_ShowsTheConversionErrorAndStopsTheWrites()
        WriteExe()
        Using form As New Form1
            form.Show()
            Search(form)
            For k = 0 To 9
                Boxes(form)(k).Text = "50"
            Next
            ' This is box index 4, so the write of preset 4 fails.
            form.TextBox5.Text = ""
            Dim shown = Answering(form, Sub() form.Button2.PerformClick())
            Assert.Equal({"Input string was not in a correct format."}, shown)
            ' Preset 3 was already written as 50; presets 4 and 5 keep their 5.5 and 6.5, so the
            ' writes stop at the first bad box.
            Assert.Equal(50.0F, ReadPreset(3))
            Assert.Equal(5.5F, ReadPreset(4))
            Assert.Equal(6.5F, ReadPreset(5))
        End Using
    End Sub

    <Fact>
    Public Sub InputFilter_PassesDigitsBackspaceAndOnePeriod_BlocksAndFlagsTheRest()
        ' OnKeyPress is protected, so it is invoked through reflection; this raises the form's
        ' KeyPress handlers just as typing would.
        Dim onKeyPress = GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance)
        Using form As New Form1
            For Each box In Boxes(form)
                Dim type = Function(c As Char) As Boolean
                               Dim e As New KeyPressEventArgs(c)
                               onKeyPress.Invoke(box, {e})
                               ' A key is appended only if it was not handled, as real typing
                               ' would do; a backspace is never appended, so the text stays "1."
                               ' after it.
                               If Not e.Handled AndAlso Not Char.IsControl(c) Then box.AppendText(c)
                               Return Not e.Handled
                           End Function
                Assert.False(type("a"c))
                Assert.Equal("please put an Integer only", form.ErrorProvider1.GetError(box))
                Assert.False(form.Button2.Enabled)
                Assert.True(type("1"c))
                Assert.Equal("", form.ErrorProvider1.GetError(box))
                Assert.True(form.Button2.Enabled)
                Assert.True(type("."c))
                Assert.True(type(ControlChars.Back))
                ' A second period is refused while the box already holds one.
                Assert.False(type("."c))
                Assert.False(form.Button2.Enabled)
                Assert.Equal("1.", box.Text)
                ' The box is emptied so that the next box starts from the same state.
                box.Text = ""
            Next
        End Using
    End Sub

    <Fact>
    Public Sub About_OpensModallyWithTheTitleAndOkClosesIt()
        Using form As New Form1
            form.Show()
            Dim shown = Answering(form, Sub() form.Button3.PerformClick())
            ' The About box has no msgbox_text field, so its title is what gets recorded.
            Assert.Equal({"About O2Editor"}, shown)
            Assert.True(form.Visible)
            ' Pressing OK must have closed the About box and left no other visible form.
            Assert.Empty(Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Visible AndAlso f IsNot form))
        End Using
    End Sub
End Class
