<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FTemps
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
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

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FTemps))
        Me.TabDate = New System.Windows.Forms.TabControl()
        Me.Heures = New System.Windows.Forms.TabPage()
        Me.BtEgale = New System.Windows.Forms.Button()
        Me.HeureFinMask = New Stubs.MaskedTextBox()
        Me.HeureDebutMask = New Stubs.MaskedTextBox()
        Me.LabDurée = New System.Windows.Forms.Label()
        Me.Lab24h = New System.Windows.Forms.Label()
        Me.LabFin = New System.Windows.Forms.Label()
        Me.LabDeb = New System.Windows.Forms.Label()
        Me.BtNul = New System.Windows.Forms.Button()
        Me.BtOk = New System.Windows.Forms.Button()
        Me.Dates = New System.Windows.Forms.TabPage()
        Me.DTP2 = New System.Windows.Forms.DateTimePicker()
        Me.DTP1 = New System.Windows.Forms.DateTimePicker()
        Me.BtEgaleDH = New System.Windows.Forms.Button()
        Me.HeureFinMaskDH = New Stubs.MaskedTextBox()
        Me.BtOkDH = New System.Windows.Forms.Button()
        Me.HeureDebutMaskDH = New Stubs.MaskedTextBox()
        Me.BtNulDH = New System.Windows.Forms.Button()
        Me.LabDuréeDH = New System.Windows.Forms.Label()
        Me.LabDebDH = New System.Windows.Forms.Label()
        Me.LabFinDH = New System.Windows.Forms.Label()
        Me.TabDate.SuspendLayout()
        Me.Heures.SuspendLayout()
        Me.Dates.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabDate
        '
        Me.TabDate.Controls.Add(Me.Heures)
        Me.TabDate.Controls.Add(Me.Dates)
        Me.TabDate.Location = New System.Drawing.Point(12, 12)
        Me.TabDate.Name = "TabDate"
        Me.TabDate.SelectedIndex = 0
        Me.TabDate.Size = New System.Drawing.Size(356, 164)
        Me.TabDate.TabIndex = 0
        '
        'Heures
        '
        Me.Heures.BackColor = System.Drawing.SystemColors.Control
        Me.Heures.Controls.Add(Me.BtEgale)
        Me.Heures.Controls.Add(Me.HeureFinMask)
        Me.Heures.Controls.Add(Me.HeureDebutMask)
        Me.Heures.Controls.Add(Me.LabDurée)
        Me.Heures.Controls.Add(Me.Lab24h)
        Me.Heures.Controls.Add(Me.LabFin)
        Me.Heures.Controls.Add(Me.LabDeb)
        Me.Heures.Controls.Add(Me.BtNul)
        Me.Heures.Controls.Add(Me.BtOk)
        Me.Heures.Location = New System.Drawing.Point(4, 22)
        Me.Heures.Name = "Heures"
        Me.Heures.Padding = New System.Windows.Forms.Padding(3)
        Me.Heures.Size = New System.Drawing.Size(348, 138)
        Me.Heures.TabIndex = 0
        Me.Heures.Text = "Heures"
        '
        'BtEgale
        '
        Me.BtEgale.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtEgale.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtEgale.Location = New System.Drawing.Point(216, 45)
        Me.BtEgale.Name = "BtEgale"
        Me.BtEgale.Size = New System.Drawing.Size(40, 25)
        Me.BtEgale.TabIndex = 3
        Me.BtEgale.Text = "="
        Me.BtEgale.UseVisualStyleBackColor = False
        '
        'HeureFinMask
        '
        Me.HeureFinMask.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HeureFinMask.Location = New System.Drawing.Point(100, 73)
        Me.HeureFinMask.Mask = "00:00"
        Me.HeureFinMask.Name = "HeureFinMask"
        Me.HeureFinMask.Size = New System.Drawing.Size(47, 22)
        Me.HeureFinMask.TabIndex = 2
        Me.HeureFinMask.ValidatingType = GetType(Date)
        '
        'HeureDebutMask
        '
        Me.HeureDebutMask.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HeureDebutMask.Location = New System.Drawing.Point(100, 28)
        Me.HeureDebutMask.Mask = "00:00"
        Me.HeureDebutMask.Name = "HeureDebutMask"
        Me.HeureDebutMask.Size = New System.Drawing.Size(47, 22)
        Me.HeureDebutMask.TabIndex = 1
        Me.HeureDebutMask.ValidatingType = GetType(Date)
        '
        'LabDurée
        '
        Me.LabDurée.AutoSize = True
        Me.LabDurée.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabDurée.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabDurée.Location = New System.Drawing.Point(262, 44)
        Me.LabDurée.Name = "LabDurée"
        Me.LabDurée.Size = New System.Drawing.Size(44, 24)
        Me.LabDurée.TabIndex = 17
        Me.LabDurée.Text = "24h"
        '
        'Lab24h
        '
        Me.Lab24h.AutoSize = True
        Me.Lab24h.Location = New System.Drawing.Point(213, 28)
        Me.Lab24h.Name = "Lab24h"
        Me.Lab24h.Size = New System.Drawing.Size(70, 13)
        Me.Lab24h.TabIndex = 16
        Me.Lab24h.Text = "Le lendemain"
        '
        'LabFin
        '
        Me.LabFin.AutoSize = True
        Me.LabFin.Location = New System.Drawing.Point(97, 55)
        Me.LabFin.Name = "LabFin"
        Me.LabFin.Size = New System.Drawing.Size(65, 13)
        Me.LabFin.TabIndex = 15
        Me.LabFin.Text = "Heure de fin"
        '
        'LabDeb
        '
        Me.LabDeb.AutoSize = True
        Me.LabDeb.Location = New System.Drawing.Point(97, 12)
        Me.LabDeb.Name = "LabDeb"
        Me.LabDeb.Size = New System.Drawing.Size(81, 13)
        Me.LabDeb.TabIndex = 14
        Me.LabDeb.Text = "Heure de début"
        '
        'BtNul
        '
        Me.BtNul.Location = New System.Drawing.Point(186, 99)
        Me.BtNul.Name = "BtNul"
        Me.BtNul.Size = New System.Drawing.Size(97, 26)
        Me.BtNul.TabIndex = 5
        Me.BtNul.Text = "Annuler"
        Me.BtNul.UseVisualStyleBackColor = True
        '
        'BtOk
        '
        Me.BtOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtOk.Location = New System.Drawing.Point(74, 99)
        Me.BtOk.Name = "BtOk"
        Me.BtOk.Size = New System.Drawing.Size(97, 26)
        Me.BtOk.TabIndex = 4
        Me.BtOk.Text = "Ok"
        Me.BtOk.UseVisualStyleBackColor = True
        '
        'Dates
        '
        Me.Dates.BackColor = System.Drawing.SystemColors.Control
        Me.Dates.Controls.Add(Me.DTP2)
        Me.Dates.Controls.Add(Me.DTP1)
        Me.Dates.Controls.Add(Me.BtEgaleDH)
        Me.Dates.Controls.Add(Me.HeureFinMaskDH)
        Me.Dates.Controls.Add(Me.BtOkDH)
        Me.Dates.Controls.Add(Me.HeureDebutMaskDH)
        Me.Dates.Controls.Add(Me.BtNulDH)
        Me.Dates.Controls.Add(Me.LabDuréeDH)
        Me.Dates.Controls.Add(Me.LabDebDH)
        Me.Dates.Controls.Add(Me.LabFinDH)
        Me.Dates.Location = New System.Drawing.Point(4, 22)
        Me.Dates.Name = "Dates"
        Me.Dates.Padding = New System.Windows.Forms.Padding(3)
        Me.Dates.Size = New System.Drawing.Size(348, 138)
        Me.Dates.TabIndex = 1
        Me.Dates.Text = "Dates"
        '
        'DTP2
        '
        Me.DTP2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP2.Location = New System.Drawing.Point(50, 73)
        Me.DTP2.Name = "DTP2"
        Me.DTP2.Size = New System.Drawing.Size(100, 20)
        Me.DTP2.TabIndex = 29
        '
        'DTP1
        '
        Me.DTP1.CalendarFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DTP1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTP1.Location = New System.Drawing.Point(50, 28)
        Me.DTP1.Name = "DTP1"
        Me.DTP1.Size = New System.Drawing.Size(100, 20)
        Me.DTP1.TabIndex = 27
        '
        'BtEgaleDH
        '
        Me.BtEgaleDH.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtEgaleDH.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtEgaleDH.Location = New System.Drawing.Point(213, 48)
        Me.BtEgaleDH.Name = "BtEgaleDH"
        Me.BtEgaleDH.Size = New System.Drawing.Size(40, 25)
        Me.BtEgaleDH.TabIndex = 31
        Me.BtEgaleDH.Text = "="
        Me.BtEgaleDH.UseVisualStyleBackColor = False
        '
        'HeureFinMaskDH
        '
        Me.HeureFinMaskDH.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HeureFinMaskDH.Location = New System.Drawing.Point(156, 73)
        Me.HeureFinMaskDH.Mask = "00:00"
        Me.HeureFinMaskDH.Name = "HeureFinMaskDH"
        Me.HeureFinMaskDH.Size = New System.Drawing.Size(47, 22)
        Me.HeureFinMaskDH.TabIndex = 30
        Me.HeureFinMaskDH.ValidatingType = GetType(Date)
        '
        'BtOkDH
        '
        Me.BtOkDH.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtOkDH.Location = New System.Drawing.Point(50, 99)
        Me.BtOkDH.Name = "BtOkDH"
        Me.BtOkDH.Size = New System.Drawing.Size(97, 26)
        Me.BtOkDH.TabIndex = 32
        Me.BtOkDH.Text = "Ok"
        Me.BtOkDH.UseVisualStyleBackColor = True
        '
        'HeureDebutMaskDH
        '
        Me.HeureDebutMaskDH.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HeureDebutMaskDH.Location = New System.Drawing.Point(156, 28)
        Me.HeureDebutMaskDH.Mask = "00:00"
        Me.HeureDebutMaskDH.Name = "HeureDebutMaskDH"
        Me.HeureDebutMaskDH.Size = New System.Drawing.Size(47, 22)
        Me.HeureDebutMaskDH.TabIndex = 28
        Me.HeureDebutMaskDH.ValidatingType = GetType(Date)
        '
        'BtNulDH
        '
        Me.BtNulDH.Location = New System.Drawing.Point(156, 99)
        Me.BtNulDH.Name = "BtNulDH"
        Me.BtNulDH.Size = New System.Drawing.Size(97, 26)
        Me.BtNulDH.TabIndex = 33
        Me.BtNulDH.Text = "Annuler"
        Me.BtNulDH.UseVisualStyleBackColor = True
        '
        'LabDuréeDH
        '
        Me.LabDuréeDH.AutoSize = True
        Me.LabDuréeDH.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabDuréeDH.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.LabDuréeDH.Location = New System.Drawing.Point(258, 47)
        Me.LabDuréeDH.Name = "LabDuréeDH"
        Me.LabDuréeDH.Size = New System.Drawing.Size(44, 24)
        Me.LabDuréeDH.TabIndex = 26
        Me.LabDuréeDH.Text = "24h"
        '
        'LabDebDH
        '
        Me.LabDebDH.AutoSize = True
        Me.LabDebDH.Location = New System.Drawing.Point(47, 12)
        Me.LabDebDH.Name = "LabDebDH"
        Me.LabDebDH.Size = New System.Drawing.Size(119, 13)
        Me.LabDebDH.TabIndex = 23
        Me.LabDebDH.Text = "Date et Heure de début"
        '
        'LabFinDH
        '
        Me.LabFinDH.AutoSize = True
        Me.LabFinDH.Location = New System.Drawing.Point(47, 55)
        Me.LabFinDH.Name = "LabFinDH"
        Me.LabFinDH.Size = New System.Drawing.Size(103, 13)
        Me.LabFinDH.TabIndex = 24
        Me.LabFinDH.Text = "Date et Heure de fin"
        '
        'FTemps
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(380, 188)
        Me.Controls.Add(Me.TabDate)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FTemps"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Calcul de durée FENLANOR"
        Me.TopMost = True
        Me.TabDate.ResumeLayout(False)
        Me.Heures.ResumeLayout(False)
        Me.Heures.PerformLayout()
        Me.Dates.ResumeLayout(False)
        Me.Dates.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabDate As System.Windows.Forms.TabControl
    Friend WithEvents Heures As System.Windows.Forms.TabPage
    Friend WithEvents Dates As System.Windows.Forms.TabPage
    Friend WithEvents BtEgale As System.Windows.Forms.Button
    Friend WithEvents HeureFinMask As System.Windows.Forms.MaskedTextBox
    Friend WithEvents HeureDebutMask As System.Windows.Forms.MaskedTextBox
    Friend WithEvents LabDurée As System.Windows.Forms.Label
    Friend WithEvents Lab24h As System.Windows.Forms.Label
    Friend WithEvents LabFin As System.Windows.Forms.Label
    Friend WithEvents LabDeb As System.Windows.Forms.Label
    Friend WithEvents BtNul As System.Windows.Forms.Button
    Friend WithEvents BtOk As System.Windows.Forms.Button
    Friend WithEvents DTP2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DTP1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents BtEgaleDH As System.Windows.Forms.Button
    Friend WithEvents HeureFinMaskDH As System.Windows.Forms.MaskedTextBox
    Friend WithEvents BtOkDH As System.Windows.Forms.Button
    Friend WithEvents HeureDebutMaskDH As System.Windows.Forms.MaskedTextBox
    Friend WithEvents BtNulDH As System.Windows.Forms.Button
    Friend WithEvents LabDuréeDH As System.Windows.Forms.Label
    Friend WithEvents LabDebDH As System.Windows.Forms.Label
    Friend WithEvents LabFinDH As System.Windows.Forms.Label
End Class
