Namespace Hangman
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHang
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHang))
        Me.cmdO = New System.Windows.Forms.Button()
        Me.cmdB = New System.Windows.Forms.Button()
        Me.cmdC = New System.Windows.Forms.Button()
        Me.cmdD = New System.Windows.Forms.Button()
        Me.cmdF = New System.Windows.Forms.Button()
        Me.cmdG = New System.Windows.Forms.Button()
        Me.cmdM = New System.Windows.Forms.Button()
        Me.cmdL = New System.Windows.Forms.Button()
        Me.cmdK = New System.Windows.Forms.Button()
        Me.cmdJ = New System.Windows.Forms.Button()
        Me.cmdI = New System.Windows.Forms.Button()
        Me.cmdH = New System.Windows.Forms.Button()
        Me.cmdT = New System.Windows.Forms.Button()
        Me.cmdS = New System.Windows.Forms.Button()
        Me.cmdR = New System.Windows.Forms.Button()
        Me.cmdQ = New System.Windows.Forms.Button()
        Me.cmdP = New System.Windows.Forms.Button()
        Me.cmdA = New System.Windows.Forms.Button()
        Me.cmdZ = New System.Windows.Forms.Button()
        Me.cmdY = New System.Windows.Forms.Button()
        Me.cmdX = New System.Windows.Forms.Button()
        Me.cmdW = New System.Windows.Forms.Button()
        Me.cmdV = New System.Windows.Forms.Button()
        Me.cmdU = New System.Windows.Forms.Button()
        Me.cmdN = New System.Windows.Forms.Button()
        Me.cmdE = New System.Windows.Forms.Button()
        Me.lblWort0 = New System.Windows.Forms.Label()
        Me.lblWort1 = New System.Windows.Forms.Label()
        Me.lblWort2 = New System.Windows.Forms.Label()
        Me.lblWort3 = New System.Windows.Forms.Label()
        Me.lblWort4 = New System.Windows.Forms.Label()
        Me.lblWort5 = New System.Windows.Forms.Label()
        Me.lblWort6 = New System.Windows.Forms.Label()
        Me.lblWort7 = New System.Windows.Forms.Label()
        Me.lblWort8 = New System.Windows.Forms.Label()
        Me.lblWort9 = New System.Windows.Forms.Label()
        Me.gpb1 = New System.Windows.Forms.GroupBox()
        Me.cmdneu = New System.Windows.Forms.Button()
        Me.cmd0 = New System.Windows.Forms.Button()
        Me.lblWort10 = New System.Windows.Forms.Label()
        Me.lblWort11 = New System.Windows.Forms.Label()
        Me.lblWort13 = New System.Windows.Forms.Label()
        Me.lblWort12 = New System.Windows.Forms.Label()
        Me.lblWort14 = New System.Windows.Forms.Label()
        Me.pb0 = New System.Windows.Forms.PictureBox()
        Me.pb1 = New System.Windows.Forms.PictureBox()
        Me.ms = New System.Windows.Forms.MenuStrip()
        Me.WörterlisteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WählenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EinstellungenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FarbenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FarbeZurücksetztenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ofd = New System.Windows.Forms.OpenFileDialog()
        Me.pb2 = New System.Windows.Forms.PictureBox()
        Me.lblrwt = New System.Windows.Forms.Label()
        Me.lblrw = New System.Windows.Forms.Label()
        Me.pb3 = New System.Windows.Forms.PictureBox()
        Me.pb4 = New System.Windows.Forms.PictureBox()
        Me.pb5 = New System.Windows.Forms.PictureBox()
        Me.pb6 = New System.Windows.Forms.PictureBox()
        Me.pb7 = New System.Windows.Forms.PictureBox()
        Me.cd = New System.Windows.Forms.ColorDialog()
        Me.gpb1.SuspendLayout()
        CType(Me.pb0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ms.SuspendLayout()
        CType(Me.pb2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdO
        '
        Me.cmdO.CausesValidation = False
        Me.cmdO.Location = New System.Drawing.Point(46, 47)
        Me.cmdO.Name = "cmdO"
        Me.cmdO.Size = New System.Drawing.Size(30, 30)
        Me.cmdO.TabIndex = 0
        Me.cmdO.TabStop = False
        Me.cmdO.Text = "O"
        Me.cmdO.UseVisualStyleBackColor = True
        '
        'cmdB
        '
        Me.cmdB.CausesValidation = False
        Me.cmdB.Location = New System.Drawing.Point(46, 11)
        Me.cmdB.Name = "cmdB"
        Me.cmdB.Size = New System.Drawing.Size(30, 30)
        Me.cmdB.TabIndex = 1
        Me.cmdB.TabStop = False
        Me.cmdB.Text = "B"
        Me.cmdB.UseVisualStyleBackColor = True
        '
        'cmdC
        '
        Me.cmdC.CausesValidation = False
        Me.cmdC.Location = New System.Drawing.Point(87, 11)
        Me.cmdC.Name = "cmdC"
        Me.cmdC.Size = New System.Drawing.Size(30, 30)
        Me.cmdC.TabIndex = 2
        Me.cmdC.TabStop = False
        Me.cmdC.Text = "C"
        Me.cmdC.UseVisualStyleBackColor = True
        '
        'cmdD
        '
        Me.cmdD.CausesValidation = False
        Me.cmdD.Location = New System.Drawing.Point(128, 11)
        Me.cmdD.Name = "cmdD"
        Me.cmdD.Size = New System.Drawing.Size(30, 30)
        Me.cmdD.TabIndex = 3
        Me.cmdD.TabStop = False
        Me.cmdD.Text = "D"
        Me.cmdD.UseVisualStyleBackColor = True
        '
        'cmdF
        '
        Me.cmdF.CausesValidation = False
        Me.cmdF.Location = New System.Drawing.Point(210, 11)
        Me.cmdF.Name = "cmdF"
        Me.cmdF.Size = New System.Drawing.Size(30, 30)
        Me.cmdF.TabIndex = 4
        Me.cmdF.TabStop = False
        Me.cmdF.Text = "F"
        Me.cmdF.UseVisualStyleBackColor = True
        '
        'cmdG
        '
        Me.cmdG.CausesValidation = False
        Me.cmdG.Location = New System.Drawing.Point(250, 11)
        Me.cmdG.Name = "cmdG"
        Me.cmdG.Size = New System.Drawing.Size(30, 30)
        Me.cmdG.TabIndex = 5
        Me.cmdG.TabStop = False
        Me.cmdG.Text = "G"
        Me.cmdG.UseVisualStyleBackColor = True
        '
        'cmdM
        '
        Me.cmdM.CausesValidation = False
        Me.cmdM.Location = New System.Drawing.Point(496, 11)
        Me.cmdM.Name = "cmdM"
        Me.cmdM.Size = New System.Drawing.Size(30, 30)
        Me.cmdM.TabIndex = 11
        Me.cmdM.TabStop = False
        Me.cmdM.Text = "M"
        Me.cmdM.UseVisualStyleBackColor = True
        '
        'cmdL
        '
        Me.cmdL.CausesValidation = False
        Me.cmdL.Location = New System.Drawing.Point(455, 11)
        Me.cmdL.Name = "cmdL"
        Me.cmdL.Size = New System.Drawing.Size(30, 30)
        Me.cmdL.TabIndex = 10
        Me.cmdL.TabStop = False
        Me.cmdL.Text = "L"
        Me.cmdL.UseVisualStyleBackColor = True
        '
        'cmdK
        '
        Me.cmdK.CausesValidation = False
        Me.cmdK.Location = New System.Drawing.Point(414, 11)
        Me.cmdK.Name = "cmdK"
        Me.cmdK.Size = New System.Drawing.Size(30, 30)
        Me.cmdK.TabIndex = 9
        Me.cmdK.TabStop = False
        Me.cmdK.Text = "K"
        Me.cmdK.UseVisualStyleBackColor = True
        '
        'cmdJ
        '
        Me.cmdJ.CausesValidation = False
        Me.cmdJ.Location = New System.Drawing.Point(373, 11)
        Me.cmdJ.Name = "cmdJ"
        Me.cmdJ.Size = New System.Drawing.Size(30, 30)
        Me.cmdJ.TabIndex = 8
        Me.cmdJ.TabStop = False
        Me.cmdJ.Text = "J"
        Me.cmdJ.UseVisualStyleBackColor = True
        '
        'cmdI
        '
        Me.cmdI.CausesValidation = False
        Me.cmdI.Location = New System.Drawing.Point(332, 11)
        Me.cmdI.Name = "cmdI"
        Me.cmdI.Size = New System.Drawing.Size(30, 30)
        Me.cmdI.TabIndex = 7
        Me.cmdI.TabStop = False
        Me.cmdI.Text = "I"
        Me.cmdI.UseVisualStyleBackColor = True
        '
        'cmdH
        '
        Me.cmdH.CausesValidation = False
        Me.cmdH.Location = New System.Drawing.Point(291, 11)
        Me.cmdH.Name = "cmdH"
        Me.cmdH.Size = New System.Drawing.Size(30, 30)
        Me.cmdH.TabIndex = 6
        Me.cmdH.TabStop = False
        Me.cmdH.Text = "H"
        Me.cmdH.UseVisualStyleBackColor = True
        '
        'cmdT
        '
        Me.cmdT.CausesValidation = False
        Me.cmdT.Location = New System.Drawing.Point(250, 47)
        Me.cmdT.Name = "cmdT"
        Me.cmdT.Size = New System.Drawing.Size(30, 30)
        Me.cmdT.TabIndex = 17
        Me.cmdT.TabStop = False
        Me.cmdT.Text = "T"
        Me.cmdT.UseVisualStyleBackColor = True
        '
        'cmdS
        '
        Me.cmdS.CausesValidation = False
        Me.cmdS.Location = New System.Drawing.Point(210, 47)
        Me.cmdS.Name = "cmdS"
        Me.cmdS.Size = New System.Drawing.Size(30, 30)
        Me.cmdS.TabIndex = 16
        Me.cmdS.TabStop = False
        Me.cmdS.Text = "S"
        Me.cmdS.UseVisualStyleBackColor = True
        '
        'cmdR
        '
        Me.cmdR.CausesValidation = False
        Me.cmdR.Location = New System.Drawing.Point(169, 47)
        Me.cmdR.Name = "cmdR"
        Me.cmdR.Size = New System.Drawing.Size(30, 30)
        Me.cmdR.TabIndex = 15
        Me.cmdR.TabStop = False
        Me.cmdR.Text = "R"
        Me.cmdR.UseVisualStyleBackColor = True
        '
        'cmdQ
        '
        Me.cmdQ.CausesValidation = False
        Me.cmdQ.Location = New System.Drawing.Point(128, 47)
        Me.cmdQ.Name = "cmdQ"
        Me.cmdQ.Size = New System.Drawing.Size(30, 30)
        Me.cmdQ.TabIndex = 14
        Me.cmdQ.TabStop = False
        Me.cmdQ.Text = "Q"
        Me.cmdQ.UseVisualStyleBackColor = True
        '
        'cmdP
        '
        Me.cmdP.CausesValidation = False
        Me.cmdP.Location = New System.Drawing.Point(87, 47)
        Me.cmdP.Name = "cmdP"
        Me.cmdP.Size = New System.Drawing.Size(30, 30)
        Me.cmdP.TabIndex = 13
        Me.cmdP.TabStop = False
        Me.cmdP.Text = "P"
        Me.cmdP.UseVisualStyleBackColor = True
        '
        'cmdA
        '
        Me.cmdA.CausesValidation = False
        Me.cmdA.Location = New System.Drawing.Point(5, 11)
        Me.cmdA.Name = "cmdA"
        Me.cmdA.Size = New System.Drawing.Size(30, 30)
        Me.cmdA.TabIndex = 12
        Me.cmdA.TabStop = False
        Me.cmdA.Text = "A"
        Me.cmdA.UseVisualStyleBackColor = True
        '
        'cmdZ
        '
        Me.cmdZ.CausesValidation = False
        Me.cmdZ.Location = New System.Drawing.Point(496, 47)
        Me.cmdZ.Name = "cmdZ"
        Me.cmdZ.Size = New System.Drawing.Size(30, 30)
        Me.cmdZ.TabIndex = 23
        Me.cmdZ.TabStop = False
        Me.cmdZ.Text = "Z"
        Me.cmdZ.UseVisualStyleBackColor = True
        '
        'cmdY
        '
        Me.cmdY.CausesValidation = False
        Me.cmdY.Location = New System.Drawing.Point(455, 47)
        Me.cmdY.Name = "cmdY"
        Me.cmdY.Size = New System.Drawing.Size(30, 30)
        Me.cmdY.TabIndex = 22
        Me.cmdY.TabStop = False
        Me.cmdY.Text = "Y"
        Me.cmdY.UseVisualStyleBackColor = True
        '
        'cmdX
        '
        Me.cmdX.CausesValidation = False
        Me.cmdX.Location = New System.Drawing.Point(414, 47)
        Me.cmdX.Name = "cmdX"
        Me.cmdX.Size = New System.Drawing.Size(30, 30)
        Me.cmdX.TabIndex = 21
        Me.cmdX.TabStop = False
        Me.cmdX.Text = "X"
        Me.cmdX.UseVisualStyleBackColor = True
        '
        'cmdW
        '
        Me.cmdW.CausesValidation = False
        Me.cmdW.Location = New System.Drawing.Point(373, 47)
        Me.cmdW.Name = "cmdW"
        Me.cmdW.Size = New System.Drawing.Size(30, 30)
        Me.cmdW.TabIndex = 20
        Me.cmdW.TabStop = False
        Me.cmdW.Text = "W"
        Me.cmdW.UseVisualStyleBackColor = True
        '
        'cmdV
        '
        Me.cmdV.CausesValidation = False
        Me.cmdV.Location = New System.Drawing.Point(332, 47)
        Me.cmdV.Name = "cmdV"
        Me.cmdV.Size = New System.Drawing.Size(30, 30)
        Me.cmdV.TabIndex = 19
        Me.cmdV.TabStop = False
        Me.cmdV.Text = "V"
        Me.cmdV.UseVisualStyleBackColor = True
        '
        'cmdU
        '
        Me.cmdU.CausesValidation = False
        Me.cmdU.Location = New System.Drawing.Point(291, 47)
        Me.cmdU.Name = "cmdU"
        Me.cmdU.Size = New System.Drawing.Size(30, 30)
        Me.cmdU.TabIndex = 18
        Me.cmdU.TabStop = False
        Me.cmdU.Text = "U"
        Me.cmdU.UseVisualStyleBackColor = True
        '
        'cmdN
        '
        Me.cmdN.CausesValidation = False
        Me.cmdN.Location = New System.Drawing.Point(5, 47)
        Me.cmdN.Name = "cmdN"
        Me.cmdN.Size = New System.Drawing.Size(30, 30)
        Me.cmdN.TabIndex = 25
        Me.cmdN.TabStop = False
        Me.cmdN.Text = "N"
        Me.cmdN.UseVisualStyleBackColor = True
        '
        'cmdE
        '
        Me.cmdE.CausesValidation = False
        Me.cmdE.Location = New System.Drawing.Point(169, 11)
        Me.cmdE.Name = "cmdE"
        Me.cmdE.Size = New System.Drawing.Size(30, 30)
        Me.cmdE.TabIndex = 24
        Me.cmdE.TabStop = False
        Me.cmdE.Text = "E"
        Me.cmdE.UseVisualStyleBackColor = True
        '
        'lblWort0
        '
        Me.lblWort0.AutoSize = True
        Me.lblWort0.BackColor = System.Drawing.SystemColors.Control
        Me.lblWort0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblWort0.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWort0.Location = New System.Drawing.Point(15, 431)
        Me.lblWort0.Name = "lblWort0"
        Me.lblWort0.Size = New System.Drawing.Size(32, 33)
        Me.lblWort0.TabIndex = 26
        Me.lblWort0.Text = "  "
        '
        'lblWort1
        '
        Me.lblWort1.AutoSize = True
        Me.lblWort1.BackColor = System.Drawing.SystemColors.Control
        Me.lblWort1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblWort1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWort1.Location = New System.Drawing.Point(56, 431)
        Me.lblWort1.Name = "lblWort1"
        Me.lblWort1.Size = New System.Drawing.Size(32, 33)
        Me.lblWort1.TabIndex = 27
        Me.lblWort1.Text = "  "
        '
        'lblWort2
        '
        Me.lblWort2.AutoSize = True
        Me.lblWort2.BackColor = System.Drawing.SystemColors.Control
        Me.lblWort2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblWort2.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWort2.Location = New System.Drawing.Point(97, 431)
        Me.lblWort2.Name = "lblWort2"
        Me.lblWort2.Size = New System.Drawing.Size(32, 33)
        Me.lblWort2.TabIndex = 28
        Me.lblWort2.Text = "  "
        '
        'lblWort3
        '
        Me.lblWort3.AutoSize = True
        Me.lblWort3.BackColor = System.Drawing.SystemColors.Control
        Me.lblWort3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblWort3.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWort3.Location = New System.Drawing.Point(138, 431)
        Me.lblWort3.Name = "lblWort3"
        Me.lblWort3.Size = New System.Drawing.Size(32, 33)
        Me.lblWort3.TabIndex = 29
        Me.lblWort3.Text = "  "
        '
        'lblWort4
        '
        Me.lblWort4.AutoSize = True
        Me.lblWort4.BackColor = System.Drawing.SystemColors.Control
        Me.lblWort4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblWort4.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWort4.Location = New System.Drawing.Point(179, 431)
        Me.lblWort4.Name = "lblWort4"
        Me.lblWort4.Size = New System.Drawing.Size(32, 33)
        Me.lblWort4.TabIndex = 30
        Me.lblWort4.Text = "  "
        '
        'lblWort5
        '
        Me.lblWort5.AutoSize = True
        Me.lblWort5.BackColor = System.Drawing.SystemColors.Control
        Me.lblWort5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblWort5.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWort5.Location = New System.Drawing.Point(220, 431)
        Me.lblWort5.Name = "lblWort5"
        Me.lblWort5.Size = New System.Drawing.Size(32, 33)
        Me.lblWort5.TabIndex = 31
        Me.lblWort5.Text = "  "
        '
        'lblWort6
        '
        Me.lblWort6.AutoSize = True
        Me.lblWort6.BackColor = System.Drawing.SystemColors.Control
        Me.lblWort6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblWort6.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWort6.Location = New System.Drawing.Point(260, 431)
        Me.lblWort6.Name = "lblWort6"
        Me.lblWort6.Size = New System.Drawing.Size(32, 33)
        Me.lblWort6.TabIndex = 32
        Me.lblWort6.Text = "  "
        '
        'lblWort7
        '
        Me.lblWort7.AutoSize = True
        Me.lblWort7.BackColor = System.Drawing.SystemColors.Control
        Me.lblWort7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblWort7.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWort7.Location = New System.Drawing.Point(301, 431)
        Me.lblWort7.Name = "lblWort7"
        Me.lblWort7.Size = New System.Drawing.Size(32, 33)
        Me.lblWort7.TabIndex = 33
        Me.lblWort7.Text = "  "
        '
        'lblWort8
        '
        Me.lblWort8.AutoSize = True
        Me.lblWort8.BackColor = System.Drawing.SystemColors.Control
        Me.lblWort8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblWort8.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWort8.Location = New System.Drawing.Point(342, 431)
        Me.lblWort8.Name = "lblWort8"
        Me.lblWort8.Size = New System.Drawing.Size(32, 33)
        Me.lblWort8.TabIndex = 34
        Me.lblWort8.Text = "  "
        '
        'lblWort9
        '
        Me.lblWort9.AutoSize = True
        Me.lblWort9.BackColor = System.Drawing.SystemColors.Control
        Me.lblWort9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblWort9.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWort9.Location = New System.Drawing.Point(383, 431)
        Me.lblWort9.Name = "lblWort9"
        Me.lblWort9.Size = New System.Drawing.Size(32, 33)
        Me.lblWort9.TabIndex = 35
        Me.lblWort9.Text = "  "
        '
        'gpb1
        '
        Me.gpb1.Controls.Add(Me.cmdneu)
        Me.gpb1.Controls.Add(Me.cmd0)
        Me.gpb1.Controls.Add(Me.cmdM)
        Me.gpb1.Controls.Add(Me.cmdZ)
        Me.gpb1.Controls.Add(Me.cmdY)
        Me.gpb1.Controls.Add(Me.cmdL)
        Me.gpb1.Controls.Add(Me.cmdK)
        Me.gpb1.Controls.Add(Me.cmdJ)
        Me.gpb1.Controls.Add(Me.cmdI)
        Me.gpb1.Controls.Add(Me.cmdH)
        Me.gpb1.Controls.Add(Me.cmdG)
        Me.gpb1.Controls.Add(Me.cmdF)
        Me.gpb1.Controls.Add(Me.cmdE)
        Me.gpb1.Controls.Add(Me.cmdD)
        Me.gpb1.Controls.Add(Me.cmdC)
        Me.gpb1.Controls.Add(Me.cmdB)
        Me.gpb1.Controls.Add(Me.cmdA)
        Me.gpb1.Controls.Add(Me.cmdN)
        Me.gpb1.Controls.Add(Me.cmdX)
        Me.gpb1.Controls.Add(Me.cmdO)
        Me.gpb1.Controls.Add(Me.cmdP)
        Me.gpb1.Controls.Add(Me.cmdQ)
        Me.gpb1.Controls.Add(Me.cmdR)
        Me.gpb1.Controls.Add(Me.cmdS)
        Me.gpb1.Controls.Add(Me.cmdT)
        Me.gpb1.Controls.Add(Me.cmdU)
        Me.gpb1.Controls.Add(Me.cmdV)
        Me.gpb1.Controls.Add(Me.cmdW)
        Me.gpb1.Location = New System.Drawing.Point(15, 487)
        Me.gpb1.Name = "gpb1"
        Me.gpb1.Size = New System.Drawing.Size(608, 86)
        Me.gpb1.TabIndex = 36
        Me.gpb1.TabStop = False
        '
        'cmdneu
        '
        Me.cmdneu.CausesValidation = False
        Me.cmdneu.Location = New System.Drawing.Point(532, 15)
        Me.cmdneu.Name = "cmdneu"
        Me.cmdneu.Size = New System.Drawing.Size(73, 23)
        Me.cmdneu.TabIndex = 27
        Me.cmdneu.TabStop = False
        Me.cmdneu.Text = "Neu"
        Me.cmdneu.UseVisualStyleBackColor = True
        '
        'cmd0
        '
        Me.cmd0.CausesValidation = False
        Me.cmd0.Location = New System.Drawing.Point(532, 51)
        Me.cmd0.Name = "cmd0"
        Me.cmd0.Size = New System.Drawing.Size(73, 23)
        Me.cmd0.TabIndex = 26
        Me.cmd0.TabStop = False
        Me.cmd0.Text = "Leerzeichen"
        Me.cmd0.UseVisualStyleBackColor = True
        '
        'lblWort10
        '
        Me.lblWort10.AutoSize = True
        Me.lblWort10.BackColor = System.Drawing.SystemColors.Control
        Me.lblWort10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblWort10.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWort10.Location = New System.Drawing.Point(424, 431)
        Me.lblWort10.Name = "lblWort10"
        Me.lblWort10.Size = New System.Drawing.Size(32, 33)
        Me.lblWort10.TabIndex = 37
        Me.lblWort10.Text = "  "
        '
        'lblWort11
        '
        Me.lblWort11.AutoSize = True
        Me.lblWort11.BackColor = System.Drawing.SystemColors.Control
        Me.lblWort11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblWort11.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWort11.Location = New System.Drawing.Point(465, 431)
        Me.lblWort11.Name = "lblWort11"
        Me.lblWort11.Size = New System.Drawing.Size(32, 33)
        Me.lblWort11.TabIndex = 38
        Me.lblWort11.Text = "  "
        '
        'lblWort13
        '
        Me.lblWort13.AutoSize = True
        Me.lblWort13.BackColor = System.Drawing.SystemColors.Control
        Me.lblWort13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblWort13.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWort13.Location = New System.Drawing.Point(547, 431)
        Me.lblWort13.Name = "lblWort13"
        Me.lblWort13.Size = New System.Drawing.Size(32, 33)
        Me.lblWort13.TabIndex = 40
        Me.lblWort13.Text = "  "
        '
        'lblWort12
        '
        Me.lblWort12.AutoSize = True
        Me.lblWort12.BackColor = System.Drawing.SystemColors.Control
        Me.lblWort12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblWort12.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWort12.Location = New System.Drawing.Point(506, 431)
        Me.lblWort12.Name = "lblWort12"
        Me.lblWort12.Size = New System.Drawing.Size(32, 33)
        Me.lblWort12.TabIndex = 39
        Me.lblWort12.Text = "  "
        '
        'lblWort14
        '
        Me.lblWort14.AutoSize = True
        Me.lblWort14.BackColor = System.Drawing.SystemColors.Control
        Me.lblWort14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblWort14.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWort14.Location = New System.Drawing.Point(588, 431)
        Me.lblWort14.Name = "lblWort14"
        Me.lblWort14.Size = New System.Drawing.Size(32, 33)
        Me.lblWort14.TabIndex = 41
        Me.lblWort14.Text = "  "
        '
        'pb0
        '
        Me.pb0.Image = CType(resources.GetObject("pb0.Image"), System.Drawing.Image)
        Me.pb0.Location = New System.Drawing.Point(168, 55)
        Me.pb0.Name = "pb0"
        Me.pb0.Size = New System.Drawing.Size(5, 304)
        Me.pb0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pb0.TabIndex = 42
        Me.pb0.TabStop = False
        '
        'pb1
        '
        Me.pb1.Image = CType(resources.GetObject("pb1.Image"), System.Drawing.Image)
        Me.pb1.Location = New System.Drawing.Point(168, 55)
        Me.pb1.Name = "pb1"
        Me.pb1.Size = New System.Drawing.Size(235, 5)
        Me.pb1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pb1.TabIndex = 43
        Me.pb1.TabStop = False
        '
        'ms
        '
        Me.ms.BackColor = System.Drawing.SystemColors.Control
        Me.ms.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WörterlisteToolStripMenuItem, Me.EinstellungenToolStripMenuItem})
        Me.ms.Location = New System.Drawing.Point(0, 0)
        Me.ms.Name = "ms"
        Me.ms.Size = New System.Drawing.Size(634, 24)
        Me.ms.TabIndex = 44
        Me.ms.Text = "ms"
        '
        'WörterlisteToolStripMenuItem
        '
        Me.WörterlisteToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WählenToolStripMenuItem})
        Me.WörterlisteToolStripMenuItem.Name = "WörterlisteToolStripMenuItem"
        Me.WörterlisteToolStripMenuItem.Size = New System.Drawing.Size(76, 20)
        Me.WörterlisteToolStripMenuItem.Text = "Wörterliste"
        '
        'WählenToolStripMenuItem
        '
        Me.WählenToolStripMenuItem.Name = "WählenToolStripMenuItem"
        Me.WählenToolStripMenuItem.Size = New System.Drawing.Size(121, 22)
        Me.WählenToolStripMenuItem.Text = "wählen..."
        '
        'EinstellungenToolStripMenuItem
        '
        Me.EinstellungenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FarbenToolStripMenuItem, Me.FarbeZurücksetztenToolStripMenuItem})
        Me.EinstellungenToolStripMenuItem.Name = "EinstellungenToolStripMenuItem"
        Me.EinstellungenToolStripMenuItem.Size = New System.Drawing.Size(90, 20)
        Me.EinstellungenToolStripMenuItem.Text = "Einstellungen"
        '
        'FarbenToolStripMenuItem
        '
        Me.FarbenToolStripMenuItem.Name = "FarbenToolStripMenuItem"
        Me.FarbenToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.FarbenToolStripMenuItem.Text = "Farben"
        '
        'FarbeZurücksetztenToolStripMenuItem
        '
        Me.FarbeZurücksetztenToolStripMenuItem.Name = "FarbeZurücksetztenToolStripMenuItem"
        Me.FarbeZurücksetztenToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.FarbeZurücksetztenToolStripMenuItem.Text = "Farbe zurücksetzten"
        '
        'ofd
        '
        Me.ofd.FileName = "OpenFileDialog1"
        Me.ofd.Filter = "Textdateien|*.txt"
        '
        'pb2
        '
        Me.pb2.Image = CType(resources.GetObject("pb2.Image"), System.Drawing.Image)
        Me.pb2.Location = New System.Drawing.Point(168, 55)
        Me.pb2.Name = "pb2"
        Me.pb2.Size = New System.Drawing.Size(51, 52)
        Me.pb2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pb2.TabIndex = 45
        Me.pb2.TabStop = False
        '
        'lblrwt
        '
        Me.lblrwt.AutoSize = True
        Me.lblrwt.Location = New System.Drawing.Point(467, 9)
        Me.lblrwt.Name = "lblrwt"
        Me.lblrwt.Size = New System.Drawing.Size(114, 13)
        Me.lblrwt.TabIndex = 46
        Me.lblrwt.Text = "Anzahl richtige Wörter:"
        '
        'lblrw
        '
        Me.lblrw.AutoSize = True
        Me.lblrw.Location = New System.Drawing.Point(587, 9)
        Me.lblrw.Name = "lblrw"
        Me.lblrw.Size = New System.Drawing.Size(13, 13)
        Me.lblrw.TabIndex = 47
        Me.lblrw.Text = "0"
        '
        'pb3
        '
        Me.pb3.Image = CType(resources.GetObject("pb3.Image"), System.Drawing.Image)
        Me.pb3.Location = New System.Drawing.Point(398, 62)
        Me.pb3.Name = "pb3"
        Me.pb3.Size = New System.Drawing.Size(5, 45)
        Me.pb3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pb3.TabIndex = 48
        Me.pb3.TabStop = False
        '
        'pb4
        '
        Me.pb4.Image = CType(resources.GetObject("pb4.Image"), System.Drawing.Image)
        Me.pb4.Location = New System.Drawing.Point(380, 102)
        Me.pb4.Name = "pb4"
        Me.pb4.Size = New System.Drawing.Size(38, 38)
        Me.pb4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pb4.TabIndex = 49
        Me.pb4.TabStop = False
        '
        'pb5
        '
        Me.pb5.Image = CType(resources.GetObject("pb5.Image"), System.Drawing.Image)
        Me.pb5.Location = New System.Drawing.Point(398, 135)
        Me.pb5.Name = "pb5"
        Me.pb5.Size = New System.Drawing.Size(5, 104)
        Me.pb5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pb5.TabIndex = 50
        Me.pb5.TabStop = False
        '
        'pb6
        '
        Me.pb6.Image = CType(resources.GetObject("pb6.Image"), System.Drawing.Image)
        Me.pb6.Location = New System.Drawing.Point(373, 235)
        Me.pb6.Name = "pb6"
        Me.pb6.Size = New System.Drawing.Size(55, 48)
        Me.pb6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pb6.TabIndex = 51
        Me.pb6.TabStop = False
        '
        'pb7
        '
        Me.pb7.Image = CType(resources.GetObject("pb7.Image"), System.Drawing.Image)
        Me.pb7.Location = New System.Drawing.Point(373, 161)
        Me.pb7.Name = "pb7"
        Me.pb7.Size = New System.Drawing.Size(55, 48)
        Me.pb7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pb7.TabIndex = 52
        Me.pb7.TabStop = False
        '
        'frmHang
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(634, 581)
        Me.Controls.Add(Me.pb4)
        Me.Controls.Add(Me.pb3)
        Me.Controls.Add(Me.lblrw)
        Me.Controls.Add(Me.lblrwt)
        Me.Controls.Add(Me.pb1)
        Me.Controls.Add(Me.pb0)
        Me.Controls.Add(Me.lblWort14)
        Me.Controls.Add(Me.lblWort13)
        Me.Controls.Add(Me.lblWort12)
        Me.Controls.Add(Me.lblWort11)
        Me.Controls.Add(Me.lblWort10)
        Me.Controls.Add(Me.lblWort9)
        Me.Controls.Add(Me.lblWort8)
        Me.Controls.Add(Me.lblWort7)
        Me.Controls.Add(Me.lblWort6)
        Me.Controls.Add(Me.lblWort5)
        Me.Controls.Add(Me.lblWort4)
        Me.Controls.Add(Me.lblWort3)
        Me.Controls.Add(Me.lblWort2)
        Me.Controls.Add(Me.lblWort1)
        Me.Controls.Add(Me.lblWort0)
        Me.Controls.Add(Me.gpb1)
        Me.Controls.Add(Me.ms)
        Me.Controls.Add(Me.pb2)
        Me.Controls.Add(Me.pb5)
        Me.Controls.Add(Me.pb6)
        Me.Controls.Add(Me.pb7)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.ms
        Me.MaximizeBox = False
        Me.Name = "frmHang"
        Me.Text = "Hangman"
        Me.gpb1.ResumeLayout(False)
        CType(Me.pb0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ms.ResumeLayout(False)
        Me.ms.PerformLayout()
        CType(Me.pb2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdO As System.Windows.Forms.Button
    Friend WithEvents cmdB As System.Windows.Forms.Button
    Friend WithEvents cmdC As System.Windows.Forms.Button
    Friend WithEvents cmdD As System.Windows.Forms.Button
    Friend WithEvents cmdF As System.Windows.Forms.Button
    Friend WithEvents cmdG As System.Windows.Forms.Button
    Friend WithEvents cmdM As System.Windows.Forms.Button
    Friend WithEvents cmdL As System.Windows.Forms.Button
    Friend WithEvents cmdK As System.Windows.Forms.Button
    Friend WithEvents cmdJ As System.Windows.Forms.Button
    Friend WithEvents cmdI As System.Windows.Forms.Button
    Friend WithEvents cmdH As System.Windows.Forms.Button
    Friend WithEvents cmdT As System.Windows.Forms.Button
    Friend WithEvents cmdS As System.Windows.Forms.Button
    Friend WithEvents cmdR As System.Windows.Forms.Button
    Friend WithEvents cmdQ As System.Windows.Forms.Button
    Friend WithEvents cmdP As System.Windows.Forms.Button
    Friend WithEvents cmdA As System.Windows.Forms.Button
    Friend WithEvents cmdZ As System.Windows.Forms.Button
    Friend WithEvents cmdY As System.Windows.Forms.Button
    Friend WithEvents cmdX As System.Windows.Forms.Button
    Friend WithEvents cmdW As System.Windows.Forms.Button
    Friend WithEvents cmdV As System.Windows.Forms.Button
    Friend WithEvents cmdU As System.Windows.Forms.Button
    Friend WithEvents cmdN As System.Windows.Forms.Button
    Friend WithEvents cmdE As System.Windows.Forms.Button
    Friend WithEvents lblWort0 As System.Windows.Forms.Label
    Friend WithEvents lblWort1 As System.Windows.Forms.Label
    Friend WithEvents lblWort2 As System.Windows.Forms.Label
    Friend WithEvents lblWort3 As System.Windows.Forms.Label
    Friend WithEvents lblWort4 As System.Windows.Forms.Label
    Friend WithEvents lblWort5 As System.Windows.Forms.Label
    Friend WithEvents lblWort6 As System.Windows.Forms.Label
    Friend WithEvents lblWort7 As System.Windows.Forms.Label
    Friend WithEvents lblWort8 As System.Windows.Forms.Label
    Friend WithEvents lblWort9 As System.Windows.Forms.Label
    Friend WithEvents gpb1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblWort10 As System.Windows.Forms.Label
    Friend WithEvents lblWort11 As System.Windows.Forms.Label
    Friend WithEvents lblWort13 As System.Windows.Forms.Label
    Friend WithEvents lblWort12 As System.Windows.Forms.Label
    Friend WithEvents lblWort14 As System.Windows.Forms.Label
    Friend WithEvents cmd0 As System.Windows.Forms.Button
    Friend WithEvents cmdneu As System.Windows.Forms.Button
    Friend WithEvents pb0 As System.Windows.Forms.PictureBox
    Friend WithEvents pb1 As System.Windows.Forms.PictureBox
    Friend WithEvents ms As System.Windows.Forms.MenuStrip
    Friend WithEvents WörterlisteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WählenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ofd As System.Windows.Forms.OpenFileDialog
    Friend WithEvents pb2 As System.Windows.Forms.PictureBox
    Friend WithEvents lblrwt As System.Windows.Forms.Label
    Friend WithEvents lblrw As System.Windows.Forms.Label
    Friend WithEvents pb3 As System.Windows.Forms.PictureBox
    Friend WithEvents pb4 As System.Windows.Forms.PictureBox
    Friend WithEvents pb5 As System.Windows.Forms.PictureBox
    Friend WithEvents pb6 As System.Windows.Forms.PictureBox
    Friend WithEvents pb7 As System.Windows.Forms.PictureBox
    Friend WithEvents EinstellungenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FarbenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cd As System.Windows.Forms.ColorDialog
    Friend WithEvents FarbeZurücksetztenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
End Namespace
