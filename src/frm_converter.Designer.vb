<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_converter
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_converter))
        Me.txt_il2 = New System.Windows.Forms.TextBox()
        Me.txt_cod = New System.Windows.Forms.TextBox()
        Me.btn_convert = New System.Windows.Forms.Button()
        Me.btn_il2_load = New System.Windows.Forms.Button()
        Me.btn_cod_save = New System.Windows.Forms.Button()
        Me.grp_country = New System.Windows.Forms.GroupBox()
        Me.radio_it = New System.Windows.Forms.RadioButton()
        Me.radio_es = New System.Windows.Forms.RadioButton()
        Me.radio_pl = New System.Windows.Forms.RadioButton()
        Me.radio_ru = New System.Windows.Forms.RadioButton()
        Me.radio_en = New System.Windows.Forms.RadioButton()
        Me.radio_de = New System.Windows.Forms.RadioButton()
        Me.radio_fr = New System.Windows.Forms.RadioButton()
        Me.radio_cs = New System.Windows.Forms.RadioButton()
        Me.radio_all = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.grp_country.SuspendLayout()
        Me.SuspendLayout()
        '
        'txt_il2
        '
        Me.txt_il2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_il2.Location = New System.Drawing.Point(4, 40)
        Me.txt_il2.MaxLength = 128000
        Me.txt_il2.Multiline = True
        Me.txt_il2.Name = "txt_il2"
        Me.txt_il2.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txt_il2.Size = New System.Drawing.Size(598, 689)
        Me.txt_il2.TabIndex = 0
        '
        'txt_cod
        '
        Me.txt_cod.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_cod.Location = New System.Drawing.Point(701, 40)
        Me.txt_cod.MaxLength = 128000
        Me.txt_cod.Multiline = True
        Me.txt_cod.Name = "txt_cod"
        Me.txt_cod.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txt_cod.Size = New System.Drawing.Size(598, 689)
        Me.txt_cod.TabIndex = 1
        '
        'btn_convert
        '
        Me.btn_convert.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_convert.Location = New System.Drawing.Point(608, 345)
        Me.btn_convert.Name = "btn_convert"
        Me.btn_convert.Size = New System.Drawing.Size(87, 50)
        Me.btn_convert.TabIndex = 2
        Me.btn_convert.Text = "C&onvert" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "----->"
        Me.btn_convert.UseVisualStyleBackColor = True
        '
        'btn_il2_load
        '
        Me.btn_il2_load.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_il2_load.Location = New System.Drawing.Point(143, 3)
        Me.btn_il2_load.Name = "btn_il2_load"
        Me.btn_il2_load.Size = New System.Drawing.Size(254, 31)
        Me.btn_il2_load.TabIndex = 3
        Me.btn_il2_load.Text = "&Load IL2-Properties"
        Me.btn_il2_load.UseVisualStyleBackColor = True
        '
        'btn_cod_save
        '
        Me.btn_cod_save.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_cod_save.Location = New System.Drawing.Point(876, 3)
        Me.btn_cod_save.Name = "btn_cod_save"
        Me.btn_cod_save.Size = New System.Drawing.Size(254, 31)
        Me.btn_cod_save.TabIndex = 4
        Me.btn_cod_save.Text = "&Save COD-Briefing"
        Me.btn_cod_save.UseVisualStyleBackColor = True
        '
        'grp_country
        '
        Me.grp_country.Controls.Add(Me.radio_it)
        Me.grp_country.Controls.Add(Me.radio_es)
        Me.grp_country.Controls.Add(Me.radio_pl)
        Me.grp_country.Controls.Add(Me.radio_ru)
        Me.grp_country.Controls.Add(Me.radio_en)
        Me.grp_country.Controls.Add(Me.radio_de)
        Me.grp_country.Controls.Add(Me.radio_fr)
        Me.grp_country.Controls.Add(Me.radio_cs)
        Me.grp_country.Controls.Add(Me.radio_all)
        Me.grp_country.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grp_country.Location = New System.Drawing.Point(1305, 40)
        Me.grp_country.Name = "grp_country"
        Me.grp_country.Size = New System.Drawing.Size(146, 232)
        Me.grp_country.TabIndex = 5
        Me.grp_country.TabStop = False
        Me.grp_country.Text = "&Briefings Localisation"
        '
        'radio_it
        '
        Me.radio_it.AutoSize = True
        Me.radio_it.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radio_it.Location = New System.Drawing.Point(6, 134)
        Me.radio_it.Name = "radio_it"
        Me.radio_it.Size = New System.Drawing.Size(60, 17)
        Me.radio_it.TabIndex = 17
        Me.radio_it.TabStop = True
        Me.radio_it.Text = "I&talian"
        Me.radio_it.UseVisualStyleBackColor = True
        '
        'radio_es
        '
        Me.radio_es.AutoSize = True
        Me.radio_es.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radio_es.Location = New System.Drawing.Point(6, 202)
        Me.radio_es.Name = "radio_es"
        Me.radio_es.Size = New System.Drawing.Size(70, 17)
        Me.radio_es.TabIndex = 16
        Me.radio_es.TabStop = True
        Me.radio_es.Text = "&Spanish"
        Me.radio_es.UseVisualStyleBackColor = True
        '
        'radio_pl
        '
        Me.radio_pl.AutoSize = True
        Me.radio_pl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radio_pl.Location = New System.Drawing.Point(6, 157)
        Me.radio_pl.Name = "radio_pl"
        Me.radio_pl.Size = New System.Drawing.Size(59, 17)
        Me.radio_pl.TabIndex = 15
        Me.radio_pl.TabStop = True
        Me.radio_pl.Text = "&Polish"
        Me.radio_pl.UseVisualStyleBackColor = True
        '
        'radio_ru
        '
        Me.radio_ru.AutoSize = True
        Me.radio_ru.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radio_ru.Location = New System.Drawing.Point(6, 179)
        Me.radio_ru.Name = "radio_ru"
        Me.radio_ru.Size = New System.Drawing.Size(63, 17)
        Me.radio_ru.TabIndex = 14
        Me.radio_ru.TabStop = True
        Me.radio_ru.Text = "&Russia"
        Me.radio_ru.UseVisualStyleBackColor = True
        '
        'radio_en
        '
        Me.radio_en.AutoSize = True
        Me.radio_en.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radio_en.Location = New System.Drawing.Point(6, 65)
        Me.radio_en.Name = "radio_en"
        Me.radio_en.Size = New System.Drawing.Size(66, 17)
        Me.radio_en.TabIndex = 13
        Me.radio_en.TabStop = True
        Me.radio_en.Text = "&English"
        Me.radio_en.UseVisualStyleBackColor = True
        '
        'radio_de
        '
        Me.radio_de.AutoSize = True
        Me.radio_de.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radio_de.Location = New System.Drawing.Point(6, 111)
        Me.radio_de.Name = "radio_de"
        Me.radio_de.Size = New System.Drawing.Size(68, 17)
        Me.radio_de.TabIndex = 12
        Me.radio_de.TabStop = True
        Me.radio_de.Text = "&German"
        Me.radio_de.UseVisualStyleBackColor = True
        '
        'radio_fr
        '
        Me.radio_fr.AutoSize = True
        Me.radio_fr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radio_fr.Location = New System.Drawing.Point(6, 88)
        Me.radio_fr.Name = "radio_fr"
        Me.radio_fr.Size = New System.Drawing.Size(64, 17)
        Me.radio_fr.TabIndex = 11
        Me.radio_fr.TabStop = True
        Me.radio_fr.Text = "&French"
        Me.radio_fr.UseVisualStyleBackColor = True
        '
        'radio_cs
        '
        Me.radio_cs.AutoSize = True
        Me.radio_cs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radio_cs.Location = New System.Drawing.Point(6, 42)
        Me.radio_cs.Name = "radio_cs"
        Me.radio_cs.Size = New System.Drawing.Size(60, 17)
        Me.radio_cs.TabIndex = 10
        Me.radio_cs.TabStop = True
        Me.radio_cs.Text = "C&zech"
        Me.radio_cs.UseVisualStyleBackColor = True
        '
        'radio_all
        '
        Me.radio_all.AutoSize = True
        Me.radio_all.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radio_all.Location = New System.Drawing.Point(6, 19)
        Me.radio_all.Name = "radio_all"
        Me.radio_all.Size = New System.Drawing.Size(96, 17)
        Me.radio_all.TabIndex = 9
        Me.radio_all.TabStop = True
        Me.radio_all.Text = "All &Countries"
        Me.radio_all.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(570, 734)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(316, 15)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "©2011 Max Mustermann - ALL RIGHTS RESERVED"
        '
        'frm_converter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1456, 752)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.grp_country)
        Me.Controls.Add(Me.btn_cod_save)
        Me.Controls.Add(Me.btn_il2_load)
        Me.Controls.Add(Me.btn_convert)
        Me.Controls.Add(Me.txt_cod)
        Me.Controls.Add(Me.txt_il2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frm_converter"
        Me.Text = "IL2 Briefings Converter"
        Me.grp_country.ResumeLayout(False)
        Me.grp_country.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txt_il2 As System.Windows.Forms.TextBox
    Friend WithEvents txt_cod As System.Windows.Forms.TextBox
    Friend WithEvents btn_convert As System.Windows.Forms.Button
    Friend WithEvents btn_il2_load As System.Windows.Forms.Button
    Friend WithEvents btn_cod_save As System.Windows.Forms.Button
    Friend WithEvents grp_country As System.Windows.Forms.GroupBox
    Friend WithEvents radio_it As System.Windows.Forms.RadioButton
    Friend WithEvents radio_es As System.Windows.Forms.RadioButton
    Friend WithEvents radio_pl As System.Windows.Forms.RadioButton
    Friend WithEvents radio_ru As System.Windows.Forms.RadioButton
    Friend WithEvents radio_en As System.Windows.Forms.RadioButton
    Friend WithEvents radio_de As System.Windows.Forms.RadioButton
    Friend WithEvents radio_fr As System.Windows.Forms.RadioButton
    Friend WithEvents radio_cs As System.Windows.Forms.RadioButton
    Friend WithEvents radio_all As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label

End Class
