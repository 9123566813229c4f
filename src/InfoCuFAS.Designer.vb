<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InfoCuFAS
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InfoCuFAS))
        Me.buttonOK = New System.Windows.Forms.Button
        Me.picLogo = New System.Windows.Forms.PictureBox
        Me.lbl1 = New System.Windows.Forms.Label
        Me.lbl2 = New System.Windows.Forms.Label
        Me.lblCopyright = New System.Windows.Forms.Label
        Me.lblVersion = New System.Windows.Forms.Label
        Me.lblDatum = New System.Windows.Forms.Label
        Me.lblCuFAS = New System.Windows.Forms.Label
        Me.lblWeblink = New System.Windows.Forms.LinkLabel
        Me.buttonNetSpell = New System.Windows.Forms.Button
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'buttonOK
        '
        Me.buttonOK.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.buttonOK.Location = New System.Drawing.Point(177, 324)
        Me.buttonOK.Name = "buttonOK"
        Me.buttonOK.Size = New System.Drawing.Size(75, 23)
        Me.buttonOK.TabIndex = 6
        Me.buttonOK.Text = "OK"
        Me.buttonOK.UseVisualStyleBackColor = True
        '
        'picLogo
        '
        Me.picLogo.Image = CType(resources.GetObject("picLogo.Image"), System.Drawing.Image)
        Me.picLogo.Location = New System.Drawing.Point(0, 0)
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Size = New System.Drawing.Size(264, 165)
        Me.picLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picLogo.TabIndex = 11
        Me.picLogo.TabStop = False
        '
        'lbl1
        '
        Me.lbl1.AutoSize = True
        Me.lbl1.Location = New System.Drawing.Point(12, 225)
        Me.lbl1.Name = "lbl1"
        Me.lbl1.Size = New System.Drawing.Size(45, 13)
        Me.lbl1.TabIndex = 1
        Me.lbl1.Text = "Version:"
        '
        'lbl2
        '
        Me.lbl2.AutoSize = True
        Me.lbl2.Location = New System.Drawing.Point(12, 243)
        Me.lbl2.Name = "lbl2"
        Me.lbl2.Size = New System.Drawing.Size(41, 13)
        Me.lbl2.TabIndex = 3
        Me.lbl2.Text = "Datum:"
        '
        'lblCopyright
        '
        Me.lblCopyright.AutoSize = True
        Me.lblCopyright.Location = New System.Drawing.Point(12, 268)
        Me.lblCopyright.Name = "lblCopyright"
        Me.lblCopyright.Size = New System.Drawing.Size(213, 26)
        Me.lblCopyright.TabIndex = 5
        Me.lblCopyright.Text = "Copyright © 2002-2007 Max Mustermann." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Alle Rechte vorbehalten. All rights reserved."
        '
        'lblVersion
        '
        Me.lblVersion.AutoSize = True
        Me.lblVersion.Location = New System.Drawing.Point(63, 225)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(52, 13)
        Me.lblVersion.TabIndex = 2
        Me.lblVersion.Text = "2.0.0.100"
        '
        'lblDatum
        '
        Me.lblDatum.AutoSize = True
        Me.lblDatum.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatum.Location = New System.Drawing.Point(63, 243)
        Me.lblDatum.Name = "lblDatum"
        Me.lblDatum.Size = New System.Drawing.Size(61, 13)
        Me.lblDatum.TabIndex = 4
        Me.lblDatum.Text = "31.12.2007"
        '
        'lblCuFAS
        '
        Me.lblCuFAS.AutoSize = True
        Me.lblCuFAS.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCuFAS.Location = New System.Drawing.Point(35, 173)
        Me.lblCuFAS.Name = "lblCuFAS"
        Me.lblCuFAS.Size = New System.Drawing.Size(195, 39)
        Me.lblCuFAS.TabIndex = 0
        Me.lblCuFAS.Text = "Computerunterstützte Formularerstellung" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "für das Amt " & _
            "der Schiedsperson" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "in Nordrhein-Westfalen"
        Me.lblCuFAS.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblWeblink
        '
        Me.lblWeblink.AutoSize = True
        Me.lblWeblink.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWeblink.Location = New System.Drawing.Point(89, 303)
        Me.lblWeblink.Name = "lblWeblink"
        Me.lblWeblink.Size = New System.Drawing.Size(87, 13)
        Me.lblWeblink.TabIndex = 7
        Me.lblWeblink.TabStop = True
        Me.lblWeblink.Text = "www.formular-hilfe.example"
        '
        'buttonNetSpell
        '
        Me.buttonNetSpell.Location = New System.Drawing.Point(15, 324)
        Me.buttonNetSpell.Name = "buttonNetSpell"
        Me.buttonNetSpell.Size = New System.Drawing.Size(83, 23)
        Me.buttonNetSpell.TabIndex = 8
        Me.buttonNetSpell.Text = "© NetSpell..."
        Me.buttonNetSpell.UseVisualStyleBackColor = True
        '
        'InfoCuFAS
        '
        Me.AcceptButton = Me.buttonOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.buttonOK
        Me.ClientSize = New System.Drawing.Size(264, 359)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblWeblink)
        Me.Controls.Add(Me.lblCuFAS)
        Me.Controls.Add(Me.lblCopyright)
        Me.Controls.Add(Me.lblDatum)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.lbl2)
        Me.Controls.Add(Me.lbl1)
        Me.Controls.Add(Me.picLogo)
        Me.Controls.Add(Me.buttonNetSpell)
        Me.Controls.Add(Me.buttonOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "InfoCuFAS"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "CuFAS NRW Info"
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents buttonOK As System.Windows.Forms.Button
    Friend WithEvents picLogo As System.Windows.Forms.PictureBox
    Friend WithEvents lbl1 As System.Windows.Forms.Label
    Friend WithEvents lbl2 As System.Windows.Forms.Label
    Friend WithEvents lblCopyright As System.Windows.Forms.Label
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents lblDatum As System.Windows.Forms.Label
    Friend WithEvents lblCuFAS As System.Windows.Forms.Label
    Friend WithEvents lblWeblink As System.Windows.Forms.LinkLabel
    Friend WithEvents buttonNetSpell As System.Windows.Forms.Button

End Class
