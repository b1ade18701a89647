' Converts an IL-2 mission .properties text into a briefing text through a fixed chain of string
' replacements, spread over three button steps that share the form's fields. Loading stores the
' file's first line in Info_name and the whole text in il2_temp and the left text box. Converting
' rewrites il2_temp and shows the result in txt_cod. Saving writes txt_cod's text as UTF-8 under a
' name built from the loaded path and the chosen language suffix. Convert needs a prior load, and
' the suggested save name depends on il2_open still holding the loaded path.
Imports System.IO

Public Class frm_converter
    Dim il2_open As OpenFileDialog = New OpenFileDialog
    Dim cod_save As SaveFileDialog = New SaveFileDialog
    Dim il2_temp As String
    Dim cod_loc As String
    Dim Dateiname_bereinigt As String
    ''' <summary>
    ''' VB string literals have no escape sequences, so this is the two characters backslash and n,
    ''' matching escaped line breaks written in the properties text rather than real line breaks.
    ''' </summary>
    Dim abs_il2 As String = "\n"
    Dim des_il2 As String = "Description "
    Dim na_il2 As String = "Name "
    Dim short_il2 As String = "Short "
    Dim army_end_il2 As String = "</ARMY>"
    Dim army_red_il2 As String = "<ARMY RED>"
    Dim army_blue_il2 As String = "<ARMY BLUE>"
    Dim army_none_il2 As String = "<ARMY NONE>"
    Dim tab_il2 As String = "\t"
    ''' <summary>
    ''' Like abs_il2, each of these is the six literal characters of a Unicode escape as written in
    ''' the source text; the convert step swaps each one for the real letter declared below.
    ''' </summary>
    Dim AE_sonder As String = "\u00C4"
    Dim UE_sonder As String = "\u00DC"
    Dim OE_sonder As String = "\u00D6"
    Dim a_e_sonder As String = "\u00E4"
    Dim o_e_sonder As String = "\u00F6"
    Dim u_e_sonder As String = "\u00FC"
    Dim ss_sonder As String = "\u00DF"
    Dim AE As String = "Ä"
    Dim UE As String = "Ü"
    Dim OE As String = "Ö"
    Dim a_e As String = "ä"
    Dim o_e As String = "ö"
    Dim u_e As String = "ü"
    Dim ss As String = "ß"
    Dim abs_cod As String = vbCrLf
    ''' <summary>
    ''' Two CRLFs in a row; convert uses it to collapse an empty line that sits directly before a
    ''' section marker.
    ''' </summary>
    Dim abs_doppel_cod As String = abs_cod & abs_cod
    ''' <summary>
    ''' Each replacement block ends with CRLF, so the value that followed the IL-2 key lands on its
    ''' own line below the tag.
    ''' </summary>
    Dim na_cod As String = "[Mission]" & abs_cod & "<Name>" & abs_cod & "Mission" & abs_cod & "<Description>" & abs_cod
    Dim des_cod As String = "<Name>" & abs_cod & "Regular" & abs_cod & "<Description>" & abs_cod
    Dim short_cod As String = "[Info]" & abs_cod & "<Name>" & abs_cod
    Dim army_red_cod As String = "[Army Red]" & abs_cod & "<Name>" & abs_cod & "ARMY RED" & abs_cod & "<Description>" & abs_cod
    Dim army_blue_cod As String = "[Army Blue]" & abs_cod & "<Name>" & abs_cod & "ARMY BLUE" & abs_cod & "<Description>" & abs_cod
    Dim army_none_cod As String = "[Army None]" & abs_cod & "<Name>" & abs_cod & "ARMY NONE" & abs_cod & "<Description>" & abs_cod
    Dim Info_name As String

    Private Sub btn_il2_load_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_il2_load.Click
        With il2_open
            .CheckFileExists = True
            .CheckPathExists = True
            .DefaultExt = "*.properties"
            .Filter = "IL2-Properties-Dateien (*.properties)|*.properties"
            .RestoreDirectory = True
            Dim result As DialogResult = .ShowDialog

            If result = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If

        End With

        ' The first line is read through its own stream, which is closed before File.ReadAllText
        ' opens the file again for the full text.
        Dim fileReader As StreamReader
        Dim stream As FileStream
        stream = New FileStream(il2_open.FileName, FileMode.Open, FileAccess.Read)
        fileReader = New StreamReader(stream)
        ' The first line is taken as the mission name; an empty file gives an empty name.
        Info_name = If(fileReader.ReadLine(), "")
        fileReader.Close()
        stream.Close()

        txt_il2.Clear()
        txt_il2.Text = File.ReadAllText(il2_open.FileName)
        il2_temp = txt_il2.Text
    End Sub

    Private Sub btn_convert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_convert.Click

        ' Nothing has been loaded yet, so there is nothing to convert.
        If il2_temp Is Nothing Then Exit Sub

        txt_cod.Modified = True

        Dateiname_bereinigt = il2_open.FileName
        Dateiname_bereinigt = Dateiname_bereinigt.Replace(".properties", "")
        Dateiname_bereinigt = Dateiname_bereinigt.Replace("_", " ")
        ' Every occurrence of "Name " is removed, so a first line "Name Op 1" gives "Op 1".
        Info_name = Info_name.Replace("Name ", "")
        Dim info_cont As String

        ' The name is used three times: as the Info entry's text and as the caption of each of two
        ' slides.
        info_cont = Info_name & abs_cod & "<Description>" & abs_cod & "<Slide>" & abs_cod & abs_cod & "<Caption>" & abs_cod & Info_name & abs_cod & "<Slide>" & abs_cod & abs_cod & "<Caption>" & abs_cod & Info_name & abs_cod

        il2_temp = il2_temp.Replace(">" & abs_il2 & army_end_il2, ">" & army_end_il2)
        il2_temp = il2_temp.Replace(abs_il2, abs_cod)
        il2_temp = il2_temp.Replace(army_end_il2 & abs_cod, "")
        il2_temp = il2_temp.Replace(army_end_il2, "")
        ' Keys are matched together with their trailing space. The inserted blocks use tags
        ' followed by CRLF, so later key replacements do not match inside them.
        il2_temp = il2_temp.Replace(na_il2, na_cod)
        il2_temp = il2_temp.Replace(short_il2, short_cod & info_cont)
        il2_temp = il2_temp.Replace(des_il2, des_cod)
        il2_temp = il2_temp.Replace(army_blue_il2, army_blue_cod)
        il2_temp = il2_temp.Replace(army_red_il2, army_red_cod)
        il2_temp = il2_temp.Replace(army_none_il2, army_none_cod)
        ' Escaped tabs become five spaces.
        il2_temp = il2_temp.Replace(tab_il2, "     ")

        il2_temp = il2_temp.Replace(AE_sonder, AE)
        il2_temp = il2_temp.Replace(OE_sonder, OE)
        il2_temp = il2_temp.Replace(UE_sonder, UE)
        il2_temp = il2_temp.Replace(a_e_sonder, a_e)
        il2_temp = il2_temp.Replace(o_e_sonder, o_e)
        il2_temp = il2_temp.Replace(u_e_sonder, u_e)
        il2_temp = il2_temp.Replace(ss_sonder, ss)
        ' Collapses one blank line directly before each inserted marker, e.g. CRLF CRLF "[Info]"
        ' becomes CRLF "[Info]"; blank lines elsewhere are kept.
        il2_temp = il2_temp.Replace(abs_doppel_cod & "[Info]", abs_cod & "[Info]")
        il2_temp = il2_temp.Replace(abs_doppel_cod & "[Army Red]", abs_cod & "[Army Red]")
        il2_temp = il2_temp.Replace(abs_doppel_cod & "[Army Blue]", abs_cod & "[Army Blue]")
        il2_temp = il2_temp.Replace(abs_doppel_cod & "[Army None]", abs_cod & "[Army None]")
        il2_temp = il2_temp.Replace(abs_doppel_cod & "<Name>", abs_cod & "<Name>")
        il2_temp = il2_temp.Replace(abs_doppel_cod & "ARMY BLUE", abs_cod & "ARMY BLUE")
        il2_temp = il2_temp.Replace(abs_doppel_cod & "ARMY RED", abs_cod & "ARMY RED")
        il2_temp = il2_temp.Replace(abs_doppel_cod & "ARMY NONE", abs_cod & "ARMY NONE")
        il2_temp = il2_temp.Replace(abs_doppel_cod & "<Description>", abs_cod & "<Description>")
        il2_temp = il2_temp.Replace(abs_doppel_cod & "Mission", abs_cod & "Mission")
        il2_temp = il2_temp.Replace(abs_doppel_cod & "Regular", abs_cod & "Regular")

        txt_cod.Clear()
        txt_cod.Text = il2_temp
    End Sub

    Private Sub btn_cod_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_cod_save.Click

        ' Radio buttons are tested in this order; if none of the listed ones is checked, the
        ' Russian suffix is used.
        If radio_all.Checked = True Then
            cod_loc = ""
        ElseIf radio_cs.Checked = True Then
            cod_loc = "_cs"
        ElseIf radio_de.Checked = True Then
            cod_loc = "_de"
        ElseIf radio_en.Checked = True Then
            cod_loc = "_en"
        ElseIf radio_es.Checked = True Then
            cod_loc = "_es"
        ElseIf radio_fr.Checked = True Then
            cod_loc = "_fr"
        ElseIf radio_it.Checked = True Then
            cod_loc = "_it"
        ElseIf radio_pl.Checked = True Then
            cod_loc = "_pl"
        Else
            cod_loc = "_ru"
        End If

        ' The extension is removed from the dialog's own FileName, so the suggestion becomes path,
        ' suffix and ".briefing", e.g. Op_1.properties with German selected gives
        ' Op_1_de.briefing.
        il2_open.FileName = il2_open.FileName.Replace(".properties", "")
        With cod_save
            .CheckPathExists = True
            .OverwritePrompt = True
            .FileName = il2_open.FileName & cod_loc & ".briefing"
            .DefaultExt = "*.briefing"
            .Filter = "COD-Briefing-Dateien (*.briefing)|*.briefing"
            .RestoreDirectory = True
            Dim result As DialogResult = .ShowDialog

            If result = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            Else
                ' Overwrites any existing file (append is False) and writes the text as UTF-8.
                My.Computer.FileSystem.WriteAllText(cod_save.FileName, txt_cod.Text, False, System.Text.Encoding.UTF8)
            End If

        End With

        ' Reached only after a write; a cancelled dialog leaves the output marked as unsaved.
        txt_cod.Modified = False
    End Sub

    Private Sub frm_converter_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Starts with the suffix-free, all-language option selected.
        radio_all.Checked = True
    End Sub

    Protected Overrides Sub OnClosing(ByVal e As System.ComponentModel.CancelEventArgs)
        MyBase.OnClosing(e)
        ' The base handler runs first and e.Cancel is never set, so the form closes after either
        ' answer. Yes runs the save handler, whose dialog can still be cancelled.
        If (txt_cod.Modified Or txt_cod.Text <> "") Then
            Dim result As MsgBoxResult = MsgBox("The file wasn't saved until now, will you do it now?", MsgBoxStyle.YesNo, "File Changed!!!")
            If result = vbYes Then
                btn_cod_save_Click(Nothing, e)
                Exit Sub
            Else
                Exit Sub
            End If
        End If
    End Sub
End Class
