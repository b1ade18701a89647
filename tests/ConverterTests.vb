''' <summary>
''' One test a job of the converter, driven through frm_converter as the program makes it. Mono's
''' dialogs and message boxes are forms of their own, answered by <see cref="Answer"/>.
''' </summary>
Public Class ConverterTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test gets its own random temp folder,
    ''' and Dispose deletes it afterwards.
    ''' </summary>
    Private ReadOnly dir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
    Private ReadOnly properties As String = Path.Combine(dir, "raid.properties")
    Private ReadOnly form As New frm_converter

    ''' <summary>
    ''' Watches for the next modal dialog that has a button with the text given, fills its file name
    ''' box where a name is given, and presses that button. The timer stops once it has.
    ''' </summary>
    Private Shared Function Answer(button As String, Optional fileName As String = Nothing) As Timer
        ' A WinForms timer ticks only while the UI thread pumps messages, for example inside the
        ' modal loop of a dialog. So Answer must be armed before the click that opens the dialog,
        ' and it then runs alongside that dialog.
        Dim watch As New Timer With {.Interval = 100}
        AddHandler watch.Tick,
            Sub()
                For Each dialog As Form In Application.OpenForms
                    Dim controls = dialog.Controls.Cast(Of Control)()
                    ' "&" marks a mnemonic in button text, so "&Open" still matches "Open".
                    Dim target = controls.OfType(Of Button)().FirstOrDefault(Function(b) b.Text.Replace("&", "") = button)
                    ' The Modal check keeps the main form from matching, since it has buttons too.
                    If dialog.Modal AndAlso target IsNot Nothing Then
                        ' The timer stops before the click, so a later dialog is not answered by
                        ' the same timer. Close_AsksToSave checks Enabled to see that an answer
                        ' happened.
                        watch.Stop()
                        If fileName IsNot Nothing Then
                            ' The editable ComboBox is taken to be the dialog's file name box.
                            ' First throws if the dialog has none.
                            controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = fileName
                        End If
                        target.PerformClick()
                        Exit For
                    End If
                Next
            End Sub
        watch.Start()
        Return watch
    End Function

    ''' <summary>
    ''' Answer is armed before the load click, so the Open dialog that the click raises is given the
    ''' properties path.
    ''' </summary>
    Private Sub Load(text As String)
        File.WriteAllText(properties, text)
        form.Show()
        Answer("Open", properties)
        form.btn_il2_load.PerformClick()
    End Sub

    <Fact>
    Public Sub Start_OpensTheMainWindowWithAllCountriesChecked()
        Dim shown As frm_converter = Nothing
        Dim allChecked As Boolean
        ' This ticks only once Main's message loop is running. It reads the window, then closes it
        ' so that Invoke below returns.
        Dim watch As New Timer With {.Interval = 100}
        AddHandler watch.Tick,
            Sub()
                watch.Stop()
                shown = Application.OpenForms.OfType(Of frm_converter)().Single()
                allChecked = shown.radio_all.Checked
                shown.Close()
            End Sub
        watch.Start()
        ' Main blocks here until the timer closes the window.
        GetType(frm_converter).Assembly.EntryPoint.Invoke(Nothing, Nothing)
        Assert.Equal("IL2 Briefings Converter", shown.Text)
        Assert.True(allChecked)
    End Sub

    <Fact>
    Public Sub Load_ShowsTheChosenFile_AndCancelKeepsIt()
        Load("Name Raid" & vbCrLf & "Short Go.")
        Assert.Equal("Name Raid" & vbCrLf & "Short Go.", form.txt_il2.Text)

        ' Cancelling a second load must leave the text that is already shown unchanged.
        Answer("Cancel")
        form.btn_il2_load.PerformClick()
        Assert.Equal("Name Raid" & vbCrLf & "Short Go.", form.txt_il2.Text)
    End Sub

    <Fact>
    Public Sub Convert_MakesTheBriefing()
        form.Show()
        form.btn_convert.PerformClick()
        ' With nothing loaded, convert yields empty output.
        Assert.Equal("", form.txt_cod.Text)

        Load(String.Join(vbCrLf,
            "Name Raid on Calais",
            "Short Escort the bombers.\nTake off at dawn.",
            "Description <ARMY RED>\tEscort the B\u00FCffel.\n</ARMY>\n\n<ARMY BLUE>Stra\u00DFe.\n</ARMY>\n<ARMY NONE>\n</ARMY>"))
        form.btn_convert.PerformClick()
        Assert.Equal(String.Join(vbCrLf,
            "[Mission]", "<Name>", "Mission", "<Description>", "Raid on Calais",
            "[Info]", "<Name>", "Raid on Calais", "<Description>", "<Slide>", "", "<Caption>", "Raid on Calais",
            "<Slide>", "", "<Caption>", "Raid on Calais", "Escort the bombers.", "Take off at dawn.",
            "<Name>", "Regular", "<Description>",
            "[Army Red]", "<Name>", "ARMY RED", "<Description>", "     Escort the Büffel.",
            "[Army Blue]", "<Name>", "ARMY BLUE", "<Description>", "Straße.",
            "[Army None]", "<Name>", "ARMY NONE", "<Description>", ""), form.txt_cod.Text)
    End Sub

    <Fact>
    Public Sub Save_ProposesTheNameWithTheSuffix_WritesUtf8_AndCancelWritesNothing()
        ' The expected name is "raid" plus "_de" (from radio_de) plus ".briefing".
        Dim briefing = Path.Combine(dir, "raid_de.briefing")
        Load("Description Stra\u00DFe")
        form.btn_convert.PerformClick()
        form.radio_de.Checked = True

        Answer("Cancel")
        form.btn_cod_save.PerformClick()
        Assert.False(File.Exists(briefing))

        Answer("Save")
        form.btn_cod_save.PerformClick()
        ' The expected bytes are the UTF-8 byte order mark followed by the encoded text.
        Assert.Equal(Text.Encoding.UTF8.GetPreamble().Concat(Text.Encoding.UTF8.GetBytes(form.txt_cod.Text)), File.ReadAllBytes(briefing))
    End Sub

    <Theory>
    <InlineData("No")>
    <InlineData("Yes")>
    Public Sub Close_AsksToSave_AndClosesEitherWay(reply As String)
        Load("Name Raid")
        form.btn_convert.PerformClick()
        ' Both timers run at once. The prompt timer matches only the reply button, and the Save
        ' timer matches only the save dialog that follows a Yes.
        Dim prompt = Answer(reply)
        If reply = "Yes" Then Answer("Save")
        form.Close()
        Assert.False(prompt.Enabled)
        Assert.True(form.IsDisposed)
        ' The default radio_all gives a name with no suffix. The file exists only after Yes.
        Assert.Equal(reply = "Yes", File.Exists(Path.Combine(dir, "raid.briefing")))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
        ' The recursive delete also removes the files written.
        Directory.Delete(dir, True)
    End Sub
End Class
