<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FCal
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FCal))
        Me.TbSep = New System.Windows.Forms.TextBox
        Me.TbMM = New System.Windows.Forms.TextBox
        Me.TbHH = New System.Windows.Forms.TextBox
        Me.LbList = New System.Windows.Forms.ListBox
        Me.GpLog = New System.Windows.Forms.GroupBox
        Me.LabCE = New System.Windows.Forms.Label
        Me.CbLog = New System.Windows.Forms.CheckBox
        Me.GpOptions = New System.Windows.Forms.GroupBox
        Me.OpDec = New System.Windows.Forms.RadioButton
        Me.OpHHMM = New System.Windows.Forms.RadioButton
        Me.LabHCent = New System.Windows.Forms.Label
        Me.TbHCent = New System.Windows.Forms.TextBox
        Me.GpOp = New System.Windows.Forms.GroupBox
        Me.BtAide = New System.Windows.Forms.Button
        Me.BtEgale = New System.Windows.Forms.Button
        Me.BtDurée = New System.Windows.Forms.Button
        Me.BtMoins = New System.Windows.Forms.Button
        Me.BtPlus = New System.Windows.Forms.Button
        Me.BtDiv = New System.Windows.Forms.Button
        Me.BtMulti = New System.Windows.Forms.Button
        Me.GpTouch = New System.Windows.Forms.GroupBox
        Me.BtIns = New System.Windows.Forms.Button
        Me.BtImp = New System.Windows.Forms.Button
        Me.BtClear = New System.Windows.Forms.Button
        Me.BtPM = New System.Windows.Forms.Button
        Me.BtEsc = New System.Windows.Forms.Button
        Me.BtEff = New System.Windows.Forms.Button
        Me.Bt3 = New System.Windows.Forms.Button
        Me.Bt7 = New System.Windows.Forms.Button
        Me.Bt8 = New System.Windows.Forms.Button
        Me.BtSep = New System.Windows.Forms.Button
        Me.Bt9 = New System.Windows.Forms.Button
        Me.Bt4 = New System.Windows.Forms.Button
        Me.Bt6 = New System.Windows.Forms.Button
        Me.Bt1 = New System.Windows.Forms.Button
        Me.Bt5 = New System.Windows.Forms.Button
        Me.Bt0 = New System.Windows.Forms.Button
        Me.Bt2 = New System.Windows.Forms.Button
        Me.TbAff = New System.Windows.Forms.TextBox
        Me.LeToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.PbMail = New System.Windows.Forms.PictureBox
        Me.PbInfo = New System.Windows.Forms.PictureBox
        Me.ImgLang = New System.Windows.Forms.PictureBox
        Me.LabMin = New System.Windows.Forms.Label
        Me.TbMin = New System.Windows.Forms.TextBox
        Me.GpLog.SuspendLayout()
        Me.GpOptions.SuspendLayout()
        Me.GpOp.SuspendLayout()
        Me.GpTouch.SuspendLayout()
        CType(Me.PbMail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PbInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgLang, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TbSep
        '
        Me.TbSep.BackColor = System.Drawing.Color.White
        Me.TbSep.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbSep.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TbSep.Location = New System.Drawing.Point(554, 81)
        Me.TbSep.Name = "TbSep"
        Me.TbSep.ReadOnly = True
        Me.TbSep.Size = New System.Drawing.Size(99, 22)
        Me.TbSep.TabIndex = 23
        Me.TbSep.Text = "h"
        Me.TbSep.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TbMM
        '
        Me.TbMM.BackColor = System.Drawing.Color.White
        Me.TbMM.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbMM.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TbMM.Location = New System.Drawing.Point(554, 109)
        Me.TbMM.Name = "TbMM"
        Me.TbMM.ReadOnly = True
        Me.TbMM.Size = New System.Drawing.Size(99, 22)
        Me.TbMM.TabIndex = 22
        Me.TbMM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TbHH
        '
        Me.TbHH.BackColor = System.Drawing.Color.White
        Me.TbHH.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbHH.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TbHH.Location = New System.Drawing.Point(554, 53)
        Me.TbHH.Name = "TbHH"
        Me.TbHH.ReadOnly = True
        Me.TbHH.Size = New System.Drawing.Size(99, 22)
        Me.TbHH.TabIndex = 21
        Me.TbHH.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LbList
        '
        Me.LbList.BackColor = System.Drawing.Color.Blue
        Me.LbList.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LbList.ForeColor = System.Drawing.Color.White
        Me.LbList.FormattingEnabled = True
        Me.LbList.HorizontalScrollbar = True
        Me.LbList.ItemHeight = 15
        Me.LbList.Location = New System.Drawing.Point(209, 41)
        Me.LbList.Name = "LbList"
        Me.LbList.Size = New System.Drawing.Size(310, 214)
        Me.LbList.TabIndex = 20
        '
        'GpLog
        '
        Me.GpLog.Controls.Add(Me.LabCE)
        Me.GpLog.Controls.Add(Me.CbLog)
        Me.GpLog.Location = New System.Drawing.Point(208, 252)
        Me.GpLog.Name = "GpLog"
        Me.GpLog.Size = New System.Drawing.Size(273, 41)
        Me.GpLog.TabIndex = 19
        Me.GpLog.TabStop = False
        '
        'LabCE
        '
        Me.LabCE.AutoSize = True
        Me.LabCE.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabCE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabCE.ForeColor = System.Drawing.Color.Blue
        Me.LabCE.Location = New System.Drawing.Point(62, 18)
        Me.LabCE.Name = "LabCE"
        Me.LabCE.Size = New System.Drawing.Size(188, 13)
        Me.LabCE.TabIndex = 1
        Me.LabCE.Text = "TABLEUR-EXPERT.example Votre Expert Tableur"
        '
        'CbLog
        '
        Me.CbLog.AutoSize = True
        Me.CbLog.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CbLog.Location = New System.Drawing.Point(10, 16)
        Me.CbLog.Name = "CbLog"
        Me.CbLog.Size = New System.Drawing.Size(56, 17)
        Me.CbLog.TabIndex = 0
        Me.CbLog.Text = "Export"
        Me.CbLog.UseVisualStyleBackColor = True
        '
        'GpOptions
        '
        Me.GpOptions.Controls.Add(Me.OpDec)
        Me.GpOptions.Controls.Add(Me.OpHHMM)
        Me.GpOptions.Location = New System.Drawing.Point(11, 252)
        Me.GpOptions.Name = "GpOptions"
        Me.GpOptions.Size = New System.Drawing.Size(134, 41)
        Me.GpOptions.TabIndex = 18
        Me.GpOptions.TabStop = False
        '
        'OpDec
        '
        Me.OpDec.AutoSize = True
        Me.OpDec.Location = New System.Drawing.Point(70, 16)
        Me.OpDec.Name = "OpDec"
        Me.OpDec.Size = New System.Drawing.Size(63, 17)
        Me.OpDec.TabIndex = 1
        Me.OpDec.Text = "Décimal"
        Me.OpDec.UseVisualStyleBackColor = True
        '
        'OpHHMM
        '
        Me.OpHHMM.AutoSize = True
        Me.OpHHMM.Checked = True
        Me.OpHHMM.Location = New System.Drawing.Point(8, 16)
        Me.OpHHMM.Name = "OpHHMM"
        Me.OpHHMM.Size = New System.Drawing.Size(62, 17)
        Me.OpHHMM.TabIndex = 0
        Me.OpHHMM.TabStop = True
        Me.OpHHMM.Text = "HH:MM"
        Me.OpHHMM.UseVisualStyleBackColor = True
        '
        'LabHCent
        '
        Me.LabHCent.AutoSize = True
        Me.LabHCent.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabHCent.Location = New System.Drawing.Point(207, 0)
        Me.LabHCent.Name = "LabHCent"
        Me.LabHCent.Size = New System.Drawing.Size(117, 15)
        Me.LabHCent.TabIndex = 17
        Me.LabHCent.Text = "Heures + centièmes"
        '
        'TbHCent
        '
        Me.TbHCent.BackColor = System.Drawing.Color.Silver
        Me.TbHCent.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbHCent.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TbHCent.Location = New System.Drawing.Point(209, 18)
        Me.TbHCent.Name = "TbHCent"
        Me.TbHCent.ReadOnly = True
        Me.TbHCent.Size = New System.Drawing.Size(120, 22)
        Me.TbHCent.TabIndex = 16
        Me.TbHCent.Text = "0.00"
        Me.TbHCent.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GpOp
        '
        Me.GpOp.Controls.Add(Me.BtAide)
        Me.GpOp.Controls.Add(Me.BtEgale)
        Me.GpOp.Controls.Add(Me.BtDurée)
        Me.GpOp.Controls.Add(Me.BtMoins)
        Me.GpOp.Controls.Add(Me.BtPlus)
        Me.GpOp.Controls.Add(Me.BtDiv)
        Me.GpOp.Controls.Add(Me.BtMulti)
        Me.GpOp.Location = New System.Drawing.Point(151, 38)
        Me.GpOp.Name = "GpOp"
        Me.GpOp.Size = New System.Drawing.Size(50, 214)
        Me.GpOp.TabIndex = 15
        Me.GpOp.TabStop = False
        '
        'BtAide
        '
        Me.BtAide.BackColor = System.Drawing.Color.White
        Me.BtAide.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtAide.ForeColor = System.Drawing.Color.Blue
        Me.BtAide.Location = New System.Drawing.Point(4, 184)
        Me.BtAide.Name = "BtAide"
        Me.BtAide.Size = New System.Drawing.Size(40, 25)
        Me.BtAide.TabIndex = 13
        Me.BtAide.Text = "?"
        Me.BtAide.UseVisualStyleBackColor = False
        '
        'BtEgale
        '
        Me.BtEgale.BackColor = System.Drawing.Color.Blue
        Me.BtEgale.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtEgale.ForeColor = System.Drawing.Color.White
        Me.BtEgale.Location = New System.Drawing.Point(5, 124)
        Me.BtEgale.Name = "BtEgale"
        Me.BtEgale.Size = New System.Drawing.Size(40, 25)
        Me.BtEgale.TabIndex = 12
        Me.BtEgale.Text = "="
        Me.BtEgale.UseVisualStyleBackColor = False
        '
        'BtDurée
        '
        Me.BtDurée.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtDurée.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtDurée.Location = New System.Drawing.Point(4, 155)
        Me.BtDurée.Name = "BtDurée"
        Me.BtDurée.Size = New System.Drawing.Size(40, 25)
        Me.BtDurée.TabIndex = 9
        Me.BtDurée.Text = "Durée"
        Me.BtDurée.UseVisualStyleBackColor = False
        '
        'BtMoins
        '
        Me.BtMoins.BackColor = System.Drawing.Color.Gray
        Me.BtMoins.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtMoins.Location = New System.Drawing.Point(5, 68)
        Me.BtMoins.Name = "BtMoins"
        Me.BtMoins.Size = New System.Drawing.Size(40, 25)
        Me.BtMoins.TabIndex = 10
        Me.BtMoins.Text = "-"
        Me.BtMoins.UseVisualStyleBackColor = False
        '
        'BtPlus
        '
        Me.BtPlus.BackColor = System.Drawing.Color.Gray
        Me.BtPlus.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtPlus.Location = New System.Drawing.Point(5, 96)
        Me.BtPlus.Name = "BtPlus"
        Me.BtPlus.Size = New System.Drawing.Size(40, 25)
        Me.BtPlus.TabIndex = 11
        Me.BtPlus.Text = "+"
        Me.BtPlus.UseVisualStyleBackColor = False
        '
        'BtDiv
        '
        Me.BtDiv.BackColor = System.Drawing.Color.Gray
        Me.BtDiv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtDiv.Location = New System.Drawing.Point(5, 12)
        Me.BtDiv.Name = "BtDiv"
        Me.BtDiv.Size = New System.Drawing.Size(40, 25)
        Me.BtDiv.TabIndex = 8
        Me.BtDiv.Text = "/"
        Me.BtDiv.UseVisualStyleBackColor = False
        '
        'BtMulti
        '
        Me.BtMulti.BackColor = System.Drawing.Color.Gray
        Me.BtMulti.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtMulti.Location = New System.Drawing.Point(5, 40)
        Me.BtMulti.Name = "BtMulti"
        Me.BtMulti.Size = New System.Drawing.Size(40, 25)
        Me.BtMulti.TabIndex = 7
        Me.BtMulti.Text = "X"
        Me.BtMulti.UseVisualStyleBackColor = False
        '
        'GpTouch
        '
        Me.GpTouch.Controls.Add(Me.BtIns)
        Me.GpTouch.Controls.Add(Me.BtImp)
        Me.GpTouch.Controls.Add(Me.BtClear)
        Me.GpTouch.Controls.Add(Me.BtPM)
        Me.GpTouch.Controls.Add(Me.BtEsc)
        Me.GpTouch.Controls.Add(Me.BtEff)
        Me.GpTouch.Controls.Add(Me.Bt3)
        Me.GpTouch.Controls.Add(Me.Bt7)
        Me.GpTouch.Controls.Add(Me.Bt8)
        Me.GpTouch.Controls.Add(Me.BtSep)
        Me.GpTouch.Controls.Add(Me.Bt9)
        Me.GpTouch.Controls.Add(Me.Bt4)
        Me.GpTouch.Controls.Add(Me.Bt6)
        Me.GpTouch.Controls.Add(Me.Bt1)
        Me.GpTouch.Controls.Add(Me.Bt5)
        Me.GpTouch.Controls.Add(Me.Bt0)
        Me.GpTouch.Controls.Add(Me.Bt2)
        Me.GpTouch.Location = New System.Drawing.Point(11, 38)
        Me.GpTouch.Name = "GpTouch"
        Me.GpTouch.Size = New System.Drawing.Size(134, 214)
        Me.GpTouch.TabIndex = 14
        Me.GpTouch.TabStop = False
        '
        'BtIns
        '
        Me.BtIns.BackColor = System.Drawing.Color.Silver
        Me.BtIns.Location = New System.Drawing.Point(6, 184)
        Me.BtIns.Name = "BtIns"
        Me.BtIns.Size = New System.Drawing.Size(123, 23)
        Me.BtIns.TabIndex = 8
        Me.BtIns.Text = "Insérer un titre"
        Me.BtIns.UseVisualStyleBackColor = False
        '
        'BtImp
        '
        Me.BtImp.BackColor = System.Drawing.Color.Silver
        Me.BtImp.Location = New System.Drawing.Point(5, 155)
        Me.BtImp.Name = "BtImp"
        Me.BtImp.Size = New System.Drawing.Size(123, 23)
        Me.BtImp.TabIndex = 7
        Me.BtImp.Text = "Imprimer la liste"
        Me.BtImp.UseVisualStyleBackColor = False
        '
        'BtClear
        '
        Me.BtClear.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtClear.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtClear.Location = New System.Drawing.Point(89, 12)
        Me.BtClear.Name = "BtClear"
        Me.BtClear.Size = New System.Drawing.Size(40, 25)
        Me.BtClear.TabIndex = 6
        Me.BtClear.Text = "Eff."
        Me.BtClear.UseVisualStyleBackColor = False
        '
        'BtPM
        '
        Me.BtPM.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtPM.Location = New System.Drawing.Point(89, 124)
        Me.BtPM.Name = "BtPM"
        Me.BtPM.Size = New System.Drawing.Size(40, 25)
        Me.BtPM.TabIndex = 6
        Me.BtPM.Text = "+/-"
        Me.BtPM.UseVisualStyleBackColor = True
        '
        'BtEsc
        '
        Me.BtEsc.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtEsc.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtEsc.Location = New System.Drawing.Point(47, 12)
        Me.BtEsc.Name = "BtEsc"
        Me.BtEsc.Size = New System.Drawing.Size(40, 25)
        Me.BtEsc.TabIndex = 5
        Me.BtEsc.Text = "Ech."
        Me.BtEsc.UseVisualStyleBackColor = False
        '
        'BtEff
        '
        Me.BtEff.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.BtEff.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtEff.Location = New System.Drawing.Point(5, 12)
        Me.BtEff.Name = "BtEff"
        Me.BtEff.Size = New System.Drawing.Size(40, 25)
        Me.BtEff.TabIndex = 4
        Me.BtEff.Text = "<="
        Me.BtEff.UseVisualStyleBackColor = False
        '
        'Bt3
        '
        Me.Bt3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bt3.Location = New System.Drawing.Point(89, 96)
        Me.Bt3.Name = "Bt3"
        Me.Bt3.Size = New System.Drawing.Size(40, 25)
        Me.Bt3.TabIndex = 6
        Me.Bt3.Text = "3"
        Me.Bt3.UseVisualStyleBackColor = True
        '
        'Bt7
        '
        Me.Bt7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bt7.Location = New System.Drawing.Point(5, 40)
        Me.Bt7.Name = "Bt7"
        Me.Bt7.Size = New System.Drawing.Size(40, 25)
        Me.Bt7.TabIndex = 0
        Me.Bt7.Text = "7"
        Me.Bt7.UseVisualStyleBackColor = True
        '
        'Bt8
        '
        Me.Bt8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bt8.Location = New System.Drawing.Point(47, 40)
        Me.Bt8.Name = "Bt8"
        Me.Bt8.Size = New System.Drawing.Size(40, 25)
        Me.Bt8.TabIndex = 1
        Me.Bt8.Text = "8"
        Me.Bt8.UseVisualStyleBackColor = True
        '
        'BtSep
        '
        Me.BtSep.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtSep.Location = New System.Drawing.Point(47, 124)
        Me.BtSep.Name = "BtSep"
        Me.BtSep.Size = New System.Drawing.Size(40, 25)
        Me.BtSep.TabIndex = 5
        Me.BtSep.Text = "h / ."
        Me.BtSep.UseVisualStyleBackColor = True
        '
        'Bt9
        '
        Me.Bt9.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.Bt9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bt9.Location = New System.Drawing.Point(89, 40)
        Me.Bt9.Name = "Bt9"
        Me.Bt9.Size = New System.Drawing.Size(40, 25)
        Me.Bt9.TabIndex = 3
        Me.Bt9.Text = "9"
        Me.Bt9.UseVisualStyleBackColor = True
        '
        'Bt4
        '
        Me.Bt4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bt4.Location = New System.Drawing.Point(5, 68)
        Me.Bt4.Name = "Bt4"
        Me.Bt4.Size = New System.Drawing.Size(40, 25)
        Me.Bt4.TabIndex = 4
        Me.Bt4.Text = "4"
        Me.Bt4.UseVisualStyleBackColor = True
        '
        'Bt6
        '
        Me.Bt6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bt6.Location = New System.Drawing.Point(89, 68)
        Me.Bt6.Name = "Bt6"
        Me.Bt6.Size = New System.Drawing.Size(40, 25)
        Me.Bt6.TabIndex = 6
        Me.Bt6.Text = "6"
        Me.Bt6.UseVisualStyleBackColor = True
        '
        'Bt1
        '
        Me.Bt1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bt1.Location = New System.Drawing.Point(5, 96)
        Me.Bt1.Name = "Bt1"
        Me.Bt1.Size = New System.Drawing.Size(40, 25)
        Me.Bt1.TabIndex = 4
        Me.Bt1.Text = "1"
        Me.Bt1.UseVisualStyleBackColor = True
        '
        'Bt5
        '
        Me.Bt5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bt5.Location = New System.Drawing.Point(47, 68)
        Me.Bt5.Name = "Bt5"
        Me.Bt5.Size = New System.Drawing.Size(40, 25)
        Me.Bt5.TabIndex = 5
        Me.Bt5.Text = "5"
        Me.Bt5.UseVisualStyleBackColor = True
        '
        'Bt0
        '
        Me.Bt0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bt0.Location = New System.Drawing.Point(5, 124)
        Me.Bt0.Name = "Bt0"
        Me.Bt0.Size = New System.Drawing.Size(40, 25)
        Me.Bt0.TabIndex = 4
        Me.Bt0.Text = "0"
        Me.Bt0.UseVisualStyleBackColor = True
        '
        'Bt2
        '
        Me.Bt2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Bt2.Location = New System.Drawing.Point(47, 96)
        Me.Bt2.Name = "Bt2"
        Me.Bt2.Size = New System.Drawing.Size(40, 25)
        Me.Bt2.TabIndex = 5
        Me.Bt2.Text = "2"
        Me.Bt2.UseVisualStyleBackColor = True
        '
        'TbAff
        '
        Me.TbAff.BackColor = System.Drawing.Color.Blue
        Me.TbAff.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbAff.ForeColor = System.Drawing.Color.White
        Me.TbAff.Location = New System.Drawing.Point(11, 10)
        Me.TbAff.Name = "TbAff"
        Me.TbAff.ReadOnly = True
        Me.TbAff.Size = New System.Drawing.Size(190, 30)
        Me.TbAff.TabIndex = 13
        Me.TbAff.Text = "0h00"
        Me.TbAff.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PbMail
        '
        Me.PbMail.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PbMail.Image = My.Resources.Resources.mail
        Me.PbMail.Location = New System.Drawing.Point(487, 259)
        Me.PbMail.Name = "PbMail"
        Me.PbMail.Size = New System.Drawing.Size(32, 32)
        Me.PbMail.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PbMail.TabIndex = 2
        Me.PbMail.TabStop = False
        '
        'PbInfo
        '
        Me.PbInfo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PbInfo.Image = My.Resources.Resources.info
        Me.PbInfo.Location = New System.Drawing.Point(160, 259)
        Me.PbInfo.Name = "PbInfo"
        Me.PbInfo.Size = New System.Drawing.Size(32, 32)
        Me.PbInfo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PbInfo.TabIndex = 24
        Me.PbInfo.TabStop = False
        '
        'ImgLang
        '
        Me.ImgLang.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ImgLang.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ImgLang.Image = My.Resources.Resources.Drapfrance
        Me.ImgLang.Location = New System.Drawing.Point(485, 10)
        Me.ImgLang.Name = "ImgLang"
        Me.ImgLang.Size = New System.Drawing.Size(34, 28)
        Me.ImgLang.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.ImgLang.TabIndex = 25
        Me.ImgLang.TabStop = False
        '
        'LabMin
        '
        Me.LabMin.AutoSize = True
        Me.LabMin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabMin.Location = New System.Drawing.Point(344, 0)
        Me.LabMin.Name = "LabMin"
        Me.LabMin.Size = New System.Drawing.Size(51, 15)
        Me.LabMin.TabIndex = 27
        Me.LabMin.Text = "Minutes"
        '
        'TbMin
        '
        Me.TbMin.BackColor = System.Drawing.Color.Silver
        Me.TbMin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TbMin.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.TbMin.Location = New System.Drawing.Point(347, 18)
        Me.TbMin.Name = "TbMin"
        Me.TbMin.ReadOnly = True
        Me.TbMin.Size = New System.Drawing.Size(120, 22)
        Me.TbMin.TabIndex = 26
        Me.TbMin.Text = "0"
        Me.TbMin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'FCal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(531, 303)
        Me.Controls.Add(Me.LabMin)
        Me.Controls.Add(Me.TbMin)
        Me.Controls.Add(Me.ImgLang)
        Me.Controls.Add(Me.PbMail)
        Me.Controls.Add(Me.PbInfo)
        Me.Controls.Add(Me.TbSep)
        Me.Controls.Add(Me.TbMM)
        Me.Controls.Add(Me.TbHH)
        Me.Controls.Add(Me.LbList)
        Me.Controls.Add(Me.GpLog)
        Me.Controls.Add(Me.GpOptions)
        Me.Controls.Add(Me.LabHCent)
        Me.Controls.Add(Me.TbHCent)
        Me.Controls.Add(Me.GpOp)
        Me.Controls.Add(Me.GpTouch)
        Me.Controls.Add(Me.TbAff)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FCal"
        Me.Text = "Calculatrice FENLANOR"
        Me.GpLog.ResumeLayout(False)
        Me.GpLog.PerformLayout()
        Me.GpOptions.ResumeLayout(False)
        Me.GpOptions.PerformLayout()
        Me.GpOp.ResumeLayout(False)
        Me.GpTouch.ResumeLayout(False)
        CType(Me.PbMail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PbInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgLang, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TbSep As System.Windows.Forms.TextBox
    Friend WithEvents TbMM As System.Windows.Forms.TextBox
    Friend WithEvents TbHH As System.Windows.Forms.TextBox
    Friend WithEvents LbList As System.Windows.Forms.ListBox
    Friend WithEvents GpLog As System.Windows.Forms.GroupBox
    Friend WithEvents PbMail As System.Windows.Forms.PictureBox
    Friend WithEvents LabCE As System.Windows.Forms.Label
    Friend WithEvents CbLog As System.Windows.Forms.CheckBox
    Friend WithEvents GpOptions As System.Windows.Forms.GroupBox
    Friend WithEvents OpDec As System.Windows.Forms.RadioButton
    Friend WithEvents OpHHMM As System.Windows.Forms.RadioButton
    Friend WithEvents LabHCent As System.Windows.Forms.Label
    Friend WithEvents TbHCent As System.Windows.Forms.TextBox
    Friend WithEvents GpOp As System.Windows.Forms.GroupBox
    Friend WithEvents BtAide As System.Windows.Forms.Button
    Friend WithEvents BtEgale As System.Windows.Forms.Button
    Friend WithEvents BtDurée As System.Windows.Forms.Button
    Friend WithEvents BtMoins As System.Windows.Forms.Button
    Friend WithEvents BtPlus As System.Windows.Forms.Button
    Friend WithEvents BtDiv As System.Windows.Forms.Button
    Friend WithEvents BtMulti As System.Windows.Forms.Button
    Friend WithEvents GpTouch As System.Windows.Forms.GroupBox
    Friend WithEvents BtIns As System.Windows.Forms.Button
    Friend WithEvents BtImp As System.Windows.Forms.Button
    Friend WithEvents BtClear As System.Windows.Forms.Button
    Friend WithEvents BtPM As System.Windows.Forms.Button
    Friend WithEvents BtEsc As System.Windows.Forms.Button
    Friend WithEvents Bt3 As System.Windows.Forms.Button
    Friend WithEvents BtEff As System.Windows.Forms.Button
    Friend WithEvents BtSep As System.Windows.Forms.Button
    Friend WithEvents Bt6 As System.Windows.Forms.Button
    Friend WithEvents Bt0 As System.Windows.Forms.Button
    Friend WithEvents Bt2 As System.Windows.Forms.Button
    Friend WithEvents Bt5 As System.Windows.Forms.Button
    Friend WithEvents Bt1 As System.Windows.Forms.Button
    Friend WithEvents Bt4 As System.Windows.Forms.Button
    Friend WithEvents Bt9 As System.Windows.Forms.Button
    Friend WithEvents Bt8 As System.Windows.Forms.Button
    Friend WithEvents Bt7 As System.Windows.Forms.Button
    Friend WithEvents TbAff As System.Windows.Forms.TextBox
    Friend WithEvents LeToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents PbInfo As System.Windows.Forms.PictureBox
    Friend WithEvents ImgLang As System.Windows.Forms.PictureBox
    Friend WithEvents LabMin As System.Windows.Forms.Label
    Friend WithEvents TbMin As System.Windows.Forms.TextBox

End Class
