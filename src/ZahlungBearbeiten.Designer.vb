<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ZahlungBearbeiten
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
        Me.lblDatum = New System.Windows.Forms.Label()
        Me.dateDatum = New System.Windows.Forms.DateTimePicker()
        Me.lblZahler = New System.Windows.Forms.Label()
        Me.comboZahler = New System.Windows.Forms.ComboBox()
        Me.lblEmpfaenger = New System.Windows.Forms.Label()
        Me.comboEmpfaenger = New System.Windows.Forms.ComboBox()
        Me.lblTyp = New System.Windows.Forms.Label()
        Me.comboTyp = New System.Windows.Forms.ComboBox()
        Me.lblRechnung = New System.Windows.Forms.Label()
        Me.comboRechnung = New System.Windows.Forms.ComboBox()
        Me.lblKassenbuch = New System.Windows.Forms.Label()
        Me.txtKassenbuch = New System.Windows.Forms.TextBox()
        Me.lblBetrag = New System.Windows.Forms.Label()
        Me.txtBetrag = New System.Windows.Forms.TextBox()
        Me.buttonOK = New System.Windows.Forms.Button()
        Me.buttonAbbrechen = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblDatum
        '
        Me.lblDatum.AutoSize = True
        Me.lblDatum.Location = New System.Drawing.Point(12, 15)
        Me.lblDatum.Name = "lblDatum"
        Me.lblDatum.Size = New System.Drawing.Size(39, 16)
        Me.lblDatum.TabIndex = 2
        Me.lblDatum.Text = "Datum"
        '
        'dateDatum
        '
        Me.dateDatum.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dateDatum.Location = New System.Drawing.Point(190, 12)
        Me.dateDatum.Name = "dateDatum"
        Me.dateDatum.Size = New System.Drawing.Size(260, 22)
        Me.dateDatum.TabIndex = 3
        '
        'lblZahler
        '
        Me.lblZahler.AutoSize = True
        Me.lblZahler.Location = New System.Drawing.Point(12, 45)
        Me.lblZahler.Name = "lblZahler"
        Me.lblZahler.Size = New System.Drawing.Size(46, 16)
        Me.lblZahler.TabIndex = 4
        Me.lblZahler.Text = "Zahler"
        '
        'comboZahler
        '
        Me.comboZahler.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboZahler.FormattingEnabled = True
        Me.comboZahler.Location = New System.Drawing.Point(190, 42)
        Me.comboZahler.Name = "comboZahler"
        Me.comboZahler.Size = New System.Drawing.Size(260, 24)
        Me.comboZahler.TabIndex = 5
        '
        'lblEmpfaenger
        '
        Me.lblEmpfaenger.AutoSize = True
        Me.lblEmpfaenger.Location = New System.Drawing.Point(12, 75)
        Me.lblEmpfaenger.Name = "lblEmpfaenger"
        Me.lblEmpfaenger.Size = New System.Drawing.Size(67, 16)
        Me.lblEmpfaenger.TabIndex = 6
        Me.lblEmpfaenger.Text = "Empfänger"
        '
        'comboEmpfaenger
        '
        Me.comboEmpfaenger.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboEmpfaenger.FormattingEnabled = True
        Me.comboEmpfaenger.Location = New System.Drawing.Point(190, 72)
        Me.comboEmpfaenger.Name = "comboEmpfaenger"
        Me.comboEmpfaenger.Size = New System.Drawing.Size(260, 24)
        Me.comboEmpfaenger.TabIndex = 7
        '
        'lblTyp
        '
        Me.lblTyp.AutoSize = True
        Me.lblTyp.Location = New System.Drawing.Point(12, 105)
        Me.lblTyp.Name = "lblTyp"
        Me.lblTyp.Size = New System.Drawing.Size(110, 16)
        Me.lblTyp.TabIndex = 8
        Me.lblTyp.Text = "Art der Zahlung"
        '
        'comboTyp
        '
        Me.comboTyp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboTyp.FormattingEnabled = True
        Me.comboTyp.Items.AddRange(New Object() {"Vorschuss", "Nach-/Rückzahlung"})
        Me.comboTyp.Location = New System.Drawing.Point(190, 102)
        Me.comboTyp.Name = "comboTyp"
        Me.comboTyp.Size = New System.Drawing.Size(260, 24)
        Me.comboTyp.TabIndex = 9
        '
        'lblRechnung
        '
        Me.lblRechnung.AutoSize = True
        Me.lblRechnung.Location = New System.Drawing.Point(12, 135)
        Me.lblRechnung.Name = "lblRechnung"
        Me.lblRechnung.Size = New System.Drawing.Size(89, 16)
        Me.lblRechnung.TabIndex = 10
        Me.lblRechnung.Text = "Bezahlt wird"
        '
        'comboRechnung
        '
        Me.comboRechnung.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboRechnung.FormattingEnabled = True
        Me.comboRechnung.Location = New System.Drawing.Point(190, 132)
        Me.comboRechnung.Name = "comboRechnung"
        Me.comboRechnung.Size = New System.Drawing.Size(260, 24)
        Me.comboRechnung.TabIndex = 11
        '
        'lblKassenbuch
        '
        Me.lblKassenbuch.AutoSize = True
        Me.lblKassenbuch.Location = New System.Drawing.Point(12, 165)
        Me.lblKassenbuch.Name = "lblKassenbuch"
        Me.lblKassenbuch.Size = New System.Drawing.Size(124, 16)
        Me.lblKassenbuch.TabIndex = 12
        Me.lblKassenbuch.Text = "Kassenbuch-Nummer"
        '
        'txtKassenbuch
        '
        Me.txtKassenbuch.Location = New System.Drawing.Point(190, 162)
        Me.txtKassenbuch.Name = "txtKassenbuch"
        Me.txtKassenbuch.Size = New System.Drawing.Size(260, 22)
        Me.txtKassenbuch.TabIndex = 13
        '
        'lblBetrag
        '
        Me.lblBetrag.AutoSize = True
        Me.lblBetrag.Location = New System.Drawing.Point(12, 195)
        Me.lblBetrag.Name = "lblBetrag"
        Me.lblBetrag.Size = New System.Drawing.Size(89, 16)
        Me.lblBetrag.TabIndex = 14
        Me.lblBetrag.Text = "Betrag (EUR)"
        '
        'txtBetrag
        '
        Me.txtBetrag.Location = New System.Drawing.Point(190, 192)
        Me.txtBetrag.MaxLength = 8
        Me.txtBetrag.Name = "txtBetrag"
        Me.txtBetrag.Size = New System.Drawing.Size(260, 22)
        Me.txtBetrag.TabIndex = 15
        Me.txtBetrag.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'buttonOK
        '
        Me.buttonOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.buttonOK.Location = New System.Drawing.Point(270, 232)
        Me.buttonOK.Name = "buttonOK"
        Me.buttonOK.Size = New System.Drawing.Size(85, 27)
        Me.buttonOK.TabIndex = 0
        Me.buttonOK.Text = "OK"
        Me.buttonOK.UseVisualStyleBackColor = True
        '
        'buttonAbbrechen
        '
        Me.buttonAbbrechen.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.buttonAbbrechen.Location = New System.Drawing.Point(365, 232)
        Me.buttonAbbrechen.Name = "buttonAbbrechen"
        Me.buttonAbbrechen.Size = New System.Drawing.Size(85, 27)
        Me.buttonAbbrechen.TabIndex = 1
        Me.buttonAbbrechen.Text = "Abbrechen"
        Me.buttonAbbrechen.UseVisualStyleBackColor = True
        '
        'ZahlungBearbeiten
        '
        Me.AcceptButton = Me.buttonOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.CancelButton = Me.buttonAbbrechen
        Me.ClientSize = New System.Drawing.Size(462, 270)
        Me.Controls.Add(Me.buttonAbbrechen)
        Me.Controls.Add(Me.buttonOK)
        Me.Controls.Add(Me.txtBetrag)
        Me.Controls.Add(Me.lblBetrag)
        Me.Controls.Add(Me.txtKassenbuch)
        Me.Controls.Add(Me.lblKassenbuch)
        Me.Controls.Add(Me.comboRechnung)
        Me.Controls.Add(Me.lblRechnung)
        Me.Controls.Add(Me.comboTyp)
        Me.Controls.Add(Me.lblTyp)
        Me.Controls.Add(Me.comboEmpfaenger)
        Me.Controls.Add(Me.lblEmpfaenger)
        Me.Controls.Add(Me.comboZahler)
        Me.Controls.Add(Me.lblZahler)
        Me.Controls.Add(Me.dateDatum)
        Me.Controls.Add(Me.lblDatum)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ZahlungBearbeiten"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Zahlung"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblDatum As System.Windows.Forms.Label
    Friend WithEvents dateDatum As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblZahler As System.Windows.Forms.Label
    Friend WithEvents comboZahler As System.Windows.Forms.ComboBox
    Friend WithEvents lblEmpfaenger As System.Windows.Forms.Label
    Friend WithEvents comboEmpfaenger As System.Windows.Forms.ComboBox
    Friend WithEvents lblTyp As System.Windows.Forms.Label
    Friend WithEvents comboTyp As System.Windows.Forms.ComboBox
    Friend WithEvents lblRechnung As System.Windows.Forms.Label
    Friend WithEvents comboRechnung As System.Windows.Forms.ComboBox
    Friend WithEvents lblKassenbuch As System.Windows.Forms.Label
    Friend WithEvents txtKassenbuch As System.Windows.Forms.TextBox
    Friend WithEvents lblBetrag As System.Windows.Forms.Label
    Friend WithEvents txtBetrag As System.Windows.Forms.TextBox
    Friend WithEvents buttonOK As System.Windows.Forms.Button
    Friend WithEvents buttonAbbrechen As System.Windows.Forms.Button

End Class
