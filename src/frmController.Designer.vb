<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmController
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmController))
        Me.btnScoreHomePlus1 = New System.Windows.Forms.Button()
        Me.btnScoreVisitorPlus1 = New System.Windows.Forms.Button()
        Me.btnPeriodPlus1 = New System.Windows.Forms.Button()
        Me.btnPeriodMinus1 = New System.Windows.Forms.Button()
        Me.btnStartStopPeriodClock = New System.Windows.Forms.Button()
        Me.btnResetClock = New System.Windows.Forms.Button()
        Me.tsPeriodTime = New GALRARIX.Options.TimeSelect()
        Me.btnSetTime = New System.Windows.Forms.Button()
        Me.shpOuter = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpGoalHome = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpGoalVisitor = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpPenaltyIndicatorVisitor1 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpPenaltyIndicatorVisitor2 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpPenaltyIndicatorHome1 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpPenaltyIndicatorHome2 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.lblGoalVisitor = New System.Windows.Forms.Label()
        Me.lblPenaltyIndicatorsVisitor = New System.Windows.Forms.Label()
        Me.ledtPenaltyTimeVisitor2 = New GALRARIX.LED.LEDTime()
        Me.lblPenaltyTimeVisitor = New System.Windows.Forms.Label()
        Me.ledtPenaltyTimeVisitor1 = New GALRARIX.LED.LEDTime()
        Me.lblPenaltyPlayerVisitor = New System.Windows.Forms.Label()
        Me.lednPenaltyPlayerVisitor2 = New GALRARIX.LED.LEDNumber()
        Me.lednPenaltyPlayerVisitor1 = New GALRARIX.LED.LEDNumber()
        Me.lblShotsOnGoalVisitor = New System.Windows.Forms.Label()
        Me.lednShotsOnGoalVisitor = New GALRARIX.LED.LEDNumber()
        Me.ledtPenaltyTimeHome2 = New GALRARIX.LED.LEDTime()
        Me.lblPenaltyTimeHome = New System.Windows.Forms.Label()
        Me.ledtPenaltyTimeHome1 = New GALRARIX.LED.LEDTime()
        Me.picScoreboardLogo = New System.Windows.Forms.PictureBox()
        Me.lblPenaltyPlayerHome = New System.Windows.Forms.Label()
        Me.lednPenaltyPlayerHome2 = New GALRARIX.LED.LEDNumber()
        Me.lednPenaltyPlayerHome1 = New GALRARIX.LED.LEDNumber()
        Me.lblShotsOnGoalHome = New System.Windows.Forms.Label()
        Me.lednShotsOnGoalHome = New GALRARIX.LED.LEDNumber()
        Me.lblPeriod = New System.Windows.Forms.Label()
        Me.picTeamLogoVisitor = New System.Windows.Forms.PictureBox()
        Me.lblTeamNameVisitor = New System.Windows.Forms.Label()
        Me.picTeamLogoHome = New System.Windows.Forms.PictureBox()
        Me.lblGoalHome = New System.Windows.Forms.Label()
        Me.lblPenaltyIndicatorsHome = New System.Windows.Forms.Label()
        Me.lblTeamNameHome = New System.Windows.Forms.Label()
        Me.lblCreatedBy = New System.Windows.Forms.Label()
        Me.lednPeriod = New GALRARIX.LED.LEDNumber()
        Me.lednScoreVisitor = New GALRARIX.LED.LEDNumber()
        Me.lednScoreHome = New GALRARIX.LED.LEDNumber()
        Me.ledtPeriodTime = New GALRARIX.LED.LEDTime()
        Me.MyHighlight = New GALRARIX.Common.Highlight()
        Me.tsPenaltyEditTime = New GALRARIX.Options.TimeSelect()
        Me.lblPenaltyEditPlayer = New System.Windows.Forms.Label()
        Me.btnPenaltyEditSave = New System.Windows.Forms.Button()
        Me.btnNewPenaltyHome = New System.Windows.Forms.Button()
        Me.btnEditPenaltyHome = New System.Windows.Forms.Button()
        Me.btnDeletePenaltyHome = New System.Windows.Forms.Button()
        Me.btnNewPenaltyVisitor = New System.Windows.Forms.Button()
        Me.btnEditPenaltyVisitor = New System.Windows.Forms.Button()
        Me.btnDeletePenaltyVisitor = New System.Windows.Forms.Button()
        Me.btnStartStopAllClocks = New System.Windows.Forms.Button()
        Me.txtPenaltyEditPlayer = New System.Windows.Forms.TextBox()
        Me.dgvPenaltyListHome = New System.Windows.Forms.DataGridView()
        Me.colHomePlayer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colHomePenalty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvPenaltyListVisitor = New System.Windows.Forms.DataGridView()
        Me.colVisitorPlayer = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colVisitorPenalty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnShotsOnGoalHomeMinus1 = New System.Windows.Forms.Button()
        Me.btnShotsOnGoalHomePlus1 = New System.Windows.Forms.Button()
        Me.btnShotsOnGoalVisitorMinus1 = New System.Windows.Forms.Button()
        Me.btnShotsOnGoalVisitorPlus1 = New System.Windows.Forms.Button()
        Me.btnScoreHomeMinus1 = New System.Windows.Forms.Button()
        Me.btnScoreVisitorMinus1 = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.btnTimeOut = New System.Windows.Forms.Button()
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.btnOptions = New System.Windows.Forms.Button()
        Me.lblTimeout = New System.Windows.Forms.Label()
        Me.btnGameClock = New System.Windows.Forms.Button()
        Me.btnNewGame = New System.Windows.Forms.Button()
        Me.btnBuzzer = New System.Windows.Forms.Button()
        Me.btnHorn = New System.Windows.Forms.Button()
        Me.shpInner = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        CType(Me.picScoreboardLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeamLogoVisitor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeamLogoHome, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvPenaltyListHome, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvPenaltyListVisitor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnScoreHomePlus1
        '
        Me.btnScoreHomePlus1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnScoreHomePlus1.Location = New System.Drawing.Point(32, 135)
        Me.btnScoreHomePlus1.Name = "btnScoreHomePlus1"
        Me.btnScoreHomePlus1.Size = New System.Drawing.Size(50, 43)
        Me.btnScoreHomePlus1.TabIndex = 10
        Me.btnScoreHomePlus1.TabStop = False
        Me.btnScoreHomePlus1.Text = "+ 1"
        Me.btnScoreHomePlus1.UseVisualStyleBackColor = True
        '
        'btnScoreVisitorPlus1
        '
        Me.btnScoreVisitorPlus1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnScoreVisitorPlus1.Location = New System.Drawing.Point(814, 135)
        Me.btnScoreVisitorPlus1.Name = "btnScoreVisitorPlus1"
        Me.btnScoreVisitorPlus1.Size = New System.Drawing.Size(50, 43)
        Me.btnScoreVisitorPlus1.TabIndex = 12
        Me.btnScoreVisitorPlus1.TabStop = False
        Me.btnScoreVisitorPlus1.Text = "+ 1"
        Me.btnScoreVisitorPlus1.UseVisualStyleBackColor = True
        '
        'btnPeriodPlus1
        '
        Me.btnPeriodPlus1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnPeriodPlus1.Location = New System.Drawing.Point(473, 257)
        Me.btnPeriodPlus1.Name = "btnPeriodPlus1"
        Me.btnPeriodPlus1.Size = New System.Drawing.Size(57, 38)
        Me.btnPeriodPlus1.TabIndex = 22
        Me.btnPeriodPlus1.TabStop = False
        Me.btnPeriodPlus1.Text = "+ 1"
        Me.btnPeriodPlus1.UseVisualStyleBackColor = True
        '
        'btnPeriodMinus1
        '
        Me.btnPeriodMinus1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnPeriodMinus1.Location = New System.Drawing.Point(473, 296)
        Me.btnPeriodMinus1.Name = "btnPeriodMinus1"
        Me.btnPeriodMinus1.Size = New System.Drawing.Size(57, 30)
        Me.btnPeriodMinus1.TabIndex = 23
        Me.btnPeriodMinus1.TabStop = False
        Me.btnPeriodMinus1.Text = "- 1"
        Me.btnPeriodMinus1.UseVisualStyleBackColor = True
        '
        'btnStartStopPeriodClock
        '
        Me.btnStartStopPeriodClock.BackColor = System.Drawing.Color.Transparent
        Me.btnStartStopPeriodClock.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnStartStopPeriodClock.Location = New System.Drawing.Point(657, 76)
        Me.btnStartStopPeriodClock.Name = "btnStartStopPeriodClock"
        Me.btnStartStopPeriodClock.Size = New System.Drawing.Size(130, 50)
        Me.btnStartStopPeriodClock.TabIndex = 4
        Me.btnStartStopPeriodClock.TabStop = False
        Me.btnStartStopPeriodClock.Text = "Start/Stop Period Clock"
        Me.btnStartStopPeriodClock.UseVisualStyleBackColor = True
        '
        'btnResetClock
        '
        Me.btnResetClock.BackColor = System.Drawing.Color.Transparent
        Me.btnResetClock.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnResetClock.Location = New System.Drawing.Point(526, 25)
        Me.btnResetClock.Name = "btnResetClock"
        Me.btnResetClock.Size = New System.Drawing.Size(130, 50)
        Me.btnResetClock.TabIndex = 5
        Me.btnResetClock.TabStop = False
        Me.btnResetClock.Text = "Reset Clock"
        Me.btnResetClock.UseVisualStyleBackColor = True
        '
        'tsPeriodTime
        '
        Me.tsPeriodTime.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.tsPeriodTime.BackColor = System.Drawing.Color.Transparent
        Me.tsPeriodTime.BoxWidthHours = CType(50, Long)
        Me.tsPeriodTime.BoxWidthMinutes = CType(50, Long)
        Me.tsPeriodTime.BoxWidthSeconds = CType(50, Long)
        Me.tsPeriodTime.ForeColor = System.Drawing.Color.White
        Me.tsPeriodTime.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tsPeriodTime.LabelWidth = CType(125, Long)
        Me.tsPeriodTime.Location = New System.Drawing.Point(173, 129)
        Me.tsPeriodTime.MaxHours = CType(0, Long)
        Me.tsPeriodTime.MaxMinutes = CType(99, Long)
        Me.tsPeriodTime.MaxSeconds = CType(59, Long)
        Me.tsPeriodTime.Name = "tsPeriodTime"
        Me.tsPeriodTime.Size = New System.Drawing.Size(238, 26)
        Me.tsPeriodTime.TabIndex = 6
        Me.tsPeriodTime.TabStop = False
        Me.tsPeriodTime.Time = System.TimeSpan.Parse("00:00:00")
        Me.tsPeriodTime.TimeFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.tsPeriodTime.TimeLabel = "Period Time:"
        '
        'btnSetTime
        '
        Me.btnSetTime.BackColor = System.Drawing.Color.Transparent
        Me.btnSetTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnSetTime.Location = New System.Drawing.Point(415, 125)
        Me.btnSetTime.Name = "btnSetTime"
        Me.btnSetTime.Size = New System.Drawing.Size(65, 34)
        Me.btnSetTime.TabIndex = 7
        Me.btnSetTime.TabStop = False
        Me.btnSetTime.Text = "Set"
        Me.btnSetTime.UseVisualStyleBackColor = True
        '
        'shpOuter
        '
        Me.shpOuter.BorderColor = System.Drawing.Color.White
        Me.shpOuter.BorderWidth = 7
        Me.shpOuter.Location = New System.Drawing.Point(14, 13)
        Me.shpOuter.Name = "shpOuter"
        Me.shpOuter.SelectionColor = System.Drawing.Color.Transparent
        Me.shpOuter.Size = New System.Drawing.Size(922, 505)
        '
        'shpGoalHome
        '
        Me.shpGoalHome.FillColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.shpGoalHome.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpGoalHome.Location = New System.Drawing.Point(261, 185)
        Me.shpGoalHome.Name = "shpGoalHome"
        Me.shpGoalHome.SelectionColor = System.Drawing.Color.Transparent
        Me.shpGoalHome.Size = New System.Drawing.Size(50, 25)
        '
        'shpGoalVisitor
        '
        Me.shpGoalVisitor.FillColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.shpGoalVisitor.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpGoalVisitor.Location = New System.Drawing.Point(640, 184)
        Me.shpGoalVisitor.Name = "shpGoalVisitor"
        Me.shpGoalVisitor.SelectionColor = System.Drawing.Color.Transparent
        Me.shpGoalVisitor.Size = New System.Drawing.Size(50, 25)
        '
        'shpPenaltyIndicatorVisitor1
        '
        Me.shpPenaltyIndicatorVisitor1.FillColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.shpPenaltyIndicatorVisitor1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpPenaltyIndicatorVisitor1.Location = New System.Drawing.Point(843, 205)
        Me.shpPenaltyIndicatorVisitor1.Name = "shpPenaltyIndicatorVisitor1"
        Me.shpPenaltyIndicatorVisitor1.SelectionColor = System.Drawing.Color.Transparent
        Me.shpPenaltyIndicatorVisitor1.Size = New System.Drawing.Size(20, 20)
        '
        'shpPenaltyIndicatorVisitor2
        '
        Me.shpPenaltyIndicatorVisitor2.FillColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.shpPenaltyIndicatorVisitor2.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpPenaltyIndicatorVisitor2.Location = New System.Drawing.Point(872, 205)
        Me.shpPenaltyIndicatorVisitor2.Name = "shpPenaltyIndicatorVisitor2"
        Me.shpPenaltyIndicatorVisitor2.SelectionColor = System.Drawing.Color.Transparent
        Me.shpPenaltyIndicatorVisitor2.Size = New System.Drawing.Size(20, 20)
        '
        'shpPenaltyIndicatorHome1
        '
        Me.shpPenaltyIndicatorHome1.FillColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.shpPenaltyIndicatorHome1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpPenaltyIndicatorHome1.Location = New System.Drawing.Point(87, 205)
        Me.shpPenaltyIndicatorHome1.Name = "shpPenaltyIndicatorHome1"
        Me.shpPenaltyIndicatorHome1.SelectionColor = System.Drawing.Color.Transparent
        Me.shpPenaltyIndicatorHome1.Size = New System.Drawing.Size(20, 20)
        '
        'shpPenaltyIndicatorHome2
        '
        Me.shpPenaltyIndicatorHome2.FillColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.shpPenaltyIndicatorHome2.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpPenaltyIndicatorHome2.Location = New System.Drawing.Point(58, 205)
        Me.shpPenaltyIndicatorHome2.Name = "shpPenaltyIndicatorHome2"
        Me.shpPenaltyIndicatorHome2.SelectionColor = System.Drawing.Color.Transparent
        Me.shpPenaltyIndicatorHome2.Size = New System.Drawing.Size(20, 20)
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.shpPenaltyIndicatorHome2, Me.shpPenaltyIndicatorHome1, Me.shpPenaltyIndicatorVisitor2, Me.shpPenaltyIndicatorVisitor1, Me.shpGoalVisitor, Me.shpGoalHome, Me.shpInner, Me.shpOuter})
        Me.ShapeContainer1.Size = New System.Drawing.Size(952, 532)
        Me.ShapeContainer1.TabIndex = 0
        Me.ShapeContainer1.TabStop = False
        '
        'lblGoalVisitor
        '
        Me.lblGoalVisitor.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.lblGoalVisitor.ForeColor = System.Drawing.Color.White
        Me.lblGoalVisitor.Location = New System.Drawing.Point(532, 179)
        Me.lblGoalVisitor.Name = "lblGoalVisitor"
        Me.lblGoalVisitor.Size = New System.Drawing.Size(96, 33)
        Me.lblGoalVisitor.TabIndex = 15
        Me.lblGoalVisitor.Text = "GOAL"
        Me.lblGoalVisitor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblGoalVisitor.UseMnemonic = False
        '
        'lblPenaltyIndicatorsVisitor
        '
        Me.lblPenaltyIndicatorsVisitor.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.lblPenaltyIndicatorsVisitor.ForeColor = System.Drawing.Color.White
        Me.lblPenaltyIndicatorsVisitor.Location = New System.Drawing.Point(709, 200)
        Me.lblPenaltyIndicatorsVisitor.Name = "lblPenaltyIndicatorsVisitor"
        Me.lblPenaltyIndicatorsVisitor.Size = New System.Drawing.Size(125, 33)
        Me.lblPenaltyIndicatorsVisitor.TabIndex = 18
        Me.lblPenaltyIndicatorsVisitor.Text = "Penalty"
        Me.lblPenaltyIndicatorsVisitor.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblPenaltyIndicatorsVisitor.UseMnemonic = False
        '
        'ledtPenaltyTimeVisitor2
        '
        Me.ledtPenaltyTimeVisitor2.BackColor = System.Drawing.Color.Black
        Me.ledtPenaltyTimeVisitor2.DigitType = GALRARIX.LED.LEDTypeEnum.Segments
        Me.ledtPenaltyTimeVisitor2.FontDigitFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ledtPenaltyTimeVisitor2.FontSize = 45
        Me.ledtPenaltyTimeVisitor2.ForeColor = System.Drawing.Color.Red
        Me.ledtPenaltyTimeVisitor2.Location = New System.Drawing.Point(800, 456)
        Me.ledtPenaltyTimeVisitor2.Name = "ledtPenaltyTimeVisitor2"
        Me.ledtPenaltyTimeVisitor2.PaddingHoriz = 4
        Me.ledtPenaltyTimeVisitor2.PaddingSeparator = 10
        Me.ledtPenaltyTimeVisitor2.PaddingVertical = 4
        Me.ledtPenaltyTimeVisitor2.Parts = New Long(1) {19, 99}
        Me.ledtPenaltyTimeVisitor2.SeparatorColor = System.Drawing.Color.White
        Me.ledtPenaltyTimeVisitor2.ShowSeparators = True
        Me.ledtPenaltyTimeVisitor2.Size = New System.Drawing.Size(127, 53)
        Me.ledtPenaltyTimeVisitor2.Spacing = 7
        Me.ledtPenaltyTimeVisitor2.TabIndex = 42
        Me.ledtPenaltyTimeVisitor2.Text = "9:23"
        Me.ledtPenaltyTimeVisitor2.TextMode = GALRARIX.LED.LEDTime.TextModeEnum.Interpreted
        '
        'lblPenaltyTimeVisitor
        '
        Me.lblPenaltyTimeVisitor.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!)
        Me.lblPenaltyTimeVisitor.ForeColor = System.Drawing.Color.White
        Me.lblPenaltyTimeVisitor.Location = New System.Drawing.Point(796, 357)
        Me.lblPenaltyTimeVisitor.Name = "lblPenaltyTimeVisitor"
        Me.lblPenaltyTimeVisitor.Size = New System.Drawing.Size(134, 33)
        Me.lblPenaltyTimeVisitor.TabIndex = 29
        Me.lblPenaltyTimeVisitor.Text = "Penalty"
        Me.lblPenaltyTimeVisitor.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lblPenaltyTimeVisitor.UseMnemonic = False
        '
        'ledtPenaltyTimeVisitor1
        '
        Me.ledtPenaltyTimeVisitor1.BackColor = System.Drawing.Color.Black
        Me.ledtPenaltyTimeVisitor1.DigitType = GALRARIX.LED.LEDTypeEnum.Segments
        Me.ledtPenaltyTimeVisitor1.FontDigitFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ledtPenaltyTimeVisitor1.FontSize = 45
        Me.ledtPenaltyTimeVisitor1.ForeColor = System.Drawing.Color.Red
        Me.ledtPenaltyTimeVisitor1.Location = New System.Drawing.Point(800, 396)
        Me.ledtPenaltyTimeVisitor1.Name = "ledtPenaltyTimeVisitor1"
        Me.ledtPenaltyTimeVisitor1.PaddingHoriz = 4
        Me.ledtPenaltyTimeVisitor1.PaddingSeparator = 10
        Me.ledtPenaltyTimeVisitor1.PaddingVertical = 4
        Me.ledtPenaltyTimeVisitor1.Parts = New Long(1) {19, 99}
        Me.ledtPenaltyTimeVisitor1.SeparatorColor = System.Drawing.Color.White
        Me.ledtPenaltyTimeVisitor1.ShowSeparators = True
        Me.ledtPenaltyTimeVisitor1.Size = New System.Drawing.Size(127, 53)
        Me.ledtPenaltyTimeVisitor1.Spacing = 7
        Me.ledtPenaltyTimeVisitor1.TabIndex = 40
        Me.ledtPenaltyTimeVisitor1.Text = "9:23"
        Me.ledtPenaltyTimeVisitor1.TextMode = GALRARIX.LED.LEDTime.TextModeEnum.Interpreted
        '
        'lblPenaltyPlayerVisitor
        '
        Me.lblPenaltyPlayerVisitor.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPenaltyPlayerVisitor.ForeColor = System.Drawing.Color.White
        Me.lblPenaltyPlayerVisitor.Location = New System.Drawing.Point(722, 357)
        Me.lblPenaltyPlayerVisitor.Name = "lblPenaltyPlayerVisitor"
        Me.lblPenaltyPlayerVisitor.Size = New System.Drawing.Size(68, 33)
        Me.lblPenaltyPlayerVisitor.TabIndex = 28
        Me.lblPenaltyPlayerVisitor.Text = "Player"
        Me.lblPenaltyPlayerVisitor.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lblPenaltyPlayerVisitor.UseMnemonic = False
        '
        'lednPenaltyPlayerVisitor2
        '
        Me.lednPenaltyPlayerVisitor2.BackColor = System.Drawing.Color.Black
        Me.lednPenaltyPlayerVisitor2.DigitType = GALRARIX.LED.LEDTypeEnum.Segments
        Me.lednPenaltyPlayerVisitor2.FontDigitFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lednPenaltyPlayerVisitor2.FontSize = 45
        Me.lednPenaltyPlayerVisitor2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lednPenaltyPlayerVisitor2.Location = New System.Drawing.Point(724, 456)
        Me.lednPenaltyPlayerVisitor2.MaxValue = CType(99, Long)
        Me.lednPenaltyPlayerVisitor2.Name = "lednPenaltyPlayerVisitor2"
        Me.lednPenaltyPlayerVisitor2.PaddingHoriz = 4
        Me.lednPenaltyPlayerVisitor2.PaddingVertical = 4
        Me.lednPenaltyPlayerVisitor2.Size = New System.Drawing.Size(65, 53)
        Me.lednPenaltyPlayerVisitor2.Spacing = 7
        Me.lednPenaltyPlayerVisitor2.TabIndex = 41
        Me.lednPenaltyPlayerVisitor2.Text = "99"
        '
        'lednPenaltyPlayerVisitor1
        '
        Me.lednPenaltyPlayerVisitor1.BackColor = System.Drawing.Color.Black
        Me.lednPenaltyPlayerVisitor1.DigitType = GALRARIX.LED.LEDTypeEnum.Segments
        Me.lednPenaltyPlayerVisitor1.FontDigitFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lednPenaltyPlayerVisitor1.FontSize = 45
        Me.lednPenaltyPlayerVisitor1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lednPenaltyPlayerVisitor1.Location = New System.Drawing.Point(724, 396)
        Me.lednPenaltyPlayerVisitor1.MaxValue = CType(99, Long)
        Me.lednPenaltyPlayerVisitor1.Name = "lednPenaltyPlayerVisitor1"
        Me.lednPenaltyPlayerVisitor1.PaddingHoriz = 4
        Me.lednPenaltyPlayerVisitor1.PaddingVertical = 4
        Me.lednPenaltyPlayerVisitor1.Size = New System.Drawing.Size(65, 53)
        Me.lednPenaltyPlayerVisitor1.Spacing = 7
        Me.lednPenaltyPlayerVisitor1.TabIndex = 39
        Me.lednPenaltyPlayerVisitor1.Text = "99"
        '
        'lblShotsOnGoalVisitor
        '
        Me.lblShotsOnGoalVisitor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblShotsOnGoalVisitor.ForeColor = System.Drawing.Color.White
        Me.lblShotsOnGoalVisitor.Location = New System.Drawing.Point(729, 242)
        Me.lblShotsOnGoalVisitor.Name = "lblShotsOnGoalVisitor"
        Me.lblShotsOnGoalVisitor.Size = New System.Drawing.Size(75, 45)
        Me.lblShotsOnGoalVisitor.TabIndex = 24
        Me.lblShotsOnGoalVisitor.Text = "SHOTS ON GOAL"
        Me.lblShotsOnGoalVisitor.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lblShotsOnGoalVisitor.UseMnemonic = False
        '
        'lednShotsOnGoalVisitor
        '
        Me.lednShotsOnGoalVisitor.BackColor = System.Drawing.Color.Black
        Me.lednShotsOnGoalVisitor.DigitType = GALRARIX.LED.LEDTypeEnum.Segments
        Me.lednShotsOnGoalVisitor.FontDigitFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lednShotsOnGoalVisitor.FontSize = 50
        Me.lednShotsOnGoalVisitor.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lednShotsOnGoalVisitor.Location = New System.Drawing.Point(728, 293)
        Me.lednShotsOnGoalVisitor.MaxValue = CType(99, Long)
        Me.lednShotsOnGoalVisitor.Name = "lednShotsOnGoalVisitor"
        Me.lednShotsOnGoalVisitor.PaddingHoriz = 5
        Me.lednShotsOnGoalVisitor.PaddingVertical = 5
        Me.lednShotsOnGoalVisitor.Size = New System.Drawing.Size(76, 60)
        Me.lednShotsOnGoalVisitor.Spacing = 10
        Me.lednShotsOnGoalVisitor.TabIndex = 25
        Me.lednShotsOnGoalVisitor.Text = "99"
        '
        'ledtPenaltyTimeHome2
        '
        Me.ledtPenaltyTimeHome2.BackColor = System.Drawing.Color.Black
        Me.ledtPenaltyTimeHome2.DigitType = GALRARIX.LED.LEDTypeEnum.Segments
        Me.ledtPenaltyTimeHome2.FontDigitFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ledtPenaltyTimeHome2.FontSize = 45
        Me.ledtPenaltyTimeHome2.ForeColor = System.Drawing.Color.Red
        Me.ledtPenaltyTimeHome2.Location = New System.Drawing.Point(98, 456)
        Me.ledtPenaltyTimeHome2.Name = "ledtPenaltyTimeHome2"
        Me.ledtPenaltyTimeHome2.PaddingHoriz = 4
        Me.ledtPenaltyTimeHome2.PaddingSeparator = 10
        Me.ledtPenaltyTimeHome2.PaddingVertical = 4
        Me.ledtPenaltyTimeHome2.Parts = New Long(1) {19, 99}
        Me.ledtPenaltyTimeHome2.SeparatorColor = System.Drawing.Color.White
        Me.ledtPenaltyTimeHome2.ShowSeparators = True
        Me.ledtPenaltyTimeHome2.Size = New System.Drawing.Size(127, 53)
        Me.ledtPenaltyTimeHome2.Spacing = 7
        Me.ledtPenaltyTimeHome2.TabIndex = 34
        Me.ledtPenaltyTimeHome2.Text = "9:23"
        Me.ledtPenaltyTimeHome2.TextMode = GALRARIX.LED.LEDTime.TextModeEnum.Interpreted
        '
        'lblPenaltyTimeHome
        '
        Me.lblPenaltyTimeHome.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!)
        Me.lblPenaltyTimeHome.ForeColor = System.Drawing.Color.White
        Me.lblPenaltyTimeHome.Location = New System.Drawing.Point(94, 357)
        Me.lblPenaltyTimeHome.Name = "lblPenaltyTimeHome"
        Me.lblPenaltyTimeHome.Size = New System.Drawing.Size(134, 33)
        Me.lblPenaltyTimeHome.TabIndex = 27
        Me.lblPenaltyTimeHome.Text = "Penalty"
        Me.lblPenaltyTimeHome.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lblPenaltyTimeHome.UseMnemonic = False
        '
        'ledtPenaltyTimeHome1
        '
        Me.ledtPenaltyTimeHome1.BackColor = System.Drawing.Color.Black
        Me.ledtPenaltyTimeHome1.DigitType = GALRARIX.LED.LEDTypeEnum.Segments
        Me.ledtPenaltyTimeHome1.FontDigitFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ledtPenaltyTimeHome1.FontSize = 45
        Me.ledtPenaltyTimeHome1.ForeColor = System.Drawing.Color.Red
        Me.ledtPenaltyTimeHome1.Location = New System.Drawing.Point(98, 396)
        Me.ledtPenaltyTimeHome1.Name = "ledtPenaltyTimeHome1"
        Me.ledtPenaltyTimeHome1.PaddingHoriz = 4
        Me.ledtPenaltyTimeHome1.PaddingSeparator = 10
        Me.ledtPenaltyTimeHome1.PaddingVertical = 4
        Me.ledtPenaltyTimeHome1.Parts = New Long(1) {19, 99}
        Me.ledtPenaltyTimeHome1.SeparatorColor = System.Drawing.Color.White
        Me.ledtPenaltyTimeHome1.ShowSeparators = True
        Me.ledtPenaltyTimeHome1.Size = New System.Drawing.Size(127, 53)
        Me.ledtPenaltyTimeHome1.Spacing = 7
        Me.ledtPenaltyTimeHome1.TabIndex = 32
        Me.ledtPenaltyTimeHome1.Text = "9:23"
        Me.ledtPenaltyTimeHome1.TextMode = GALRARIX.LED.LEDTime.TextModeEnum.Interpreted
        '
        'picScoreboardLogo
        '
        Me.picScoreboardLogo.Location = New System.Drawing.Point(426, 177)
        Me.picScoreboardLogo.Name = "picScoreboardLogo"
        Me.picScoreboardLogo.Size = New System.Drawing.Size(96, 50)
        Me.picScoreboardLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picScoreboardLogo.TabIndex = 55
        Me.picScoreboardLogo.TabStop = False
        '
        'lblPenaltyPlayerHome
        '
        Me.lblPenaltyPlayerHome.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPenaltyPlayerHome.ForeColor = System.Drawing.Color.White
        Me.lblPenaltyPlayerHome.Location = New System.Drawing.Point(21, 357)
        Me.lblPenaltyPlayerHome.Name = "lblPenaltyPlayerHome"
        Me.lblPenaltyPlayerHome.Size = New System.Drawing.Size(68, 33)
        Me.lblPenaltyPlayerHome.TabIndex = 26
        Me.lblPenaltyPlayerHome.Text = "Player"
        Me.lblPenaltyPlayerHome.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lblPenaltyPlayerHome.UseMnemonic = False
        '
        'lednPenaltyPlayerHome2
        '
        Me.lednPenaltyPlayerHome2.BackColor = System.Drawing.Color.Black
        Me.lednPenaltyPlayerHome2.DigitType = GALRARIX.LED.LEDTypeEnum.Segments
        Me.lednPenaltyPlayerHome2.FontDigitFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lednPenaltyPlayerHome2.FontSize = 45
        Me.lednPenaltyPlayerHome2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lednPenaltyPlayerHome2.Location = New System.Drawing.Point(23, 456)
        Me.lednPenaltyPlayerHome2.MaxValue = CType(99, Long)
        Me.lednPenaltyPlayerHome2.Name = "lednPenaltyPlayerHome2"
        Me.lednPenaltyPlayerHome2.PaddingHoriz = 4
        Me.lednPenaltyPlayerHome2.PaddingVertical = 4
        Me.lednPenaltyPlayerHome2.Size = New System.Drawing.Size(65, 53)
        Me.lednPenaltyPlayerHome2.Spacing = 7
        Me.lednPenaltyPlayerHome2.TabIndex = 33
        Me.lednPenaltyPlayerHome2.Text = "99"
        '
        'lednPenaltyPlayerHome1
        '
        Me.lednPenaltyPlayerHome1.BackColor = System.Drawing.Color.Black
        Me.lednPenaltyPlayerHome1.DigitType = GALRARIX.LED.LEDTypeEnum.Segments
        Me.lednPenaltyPlayerHome1.FontDigitFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lednPenaltyPlayerHome1.FontSize = 45
        Me.lednPenaltyPlayerHome1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lednPenaltyPlayerHome1.Location = New System.Drawing.Point(23, 396)
        Me.lednPenaltyPlayerHome1.MaxValue = CType(99, Long)
        Me.lednPenaltyPlayerHome1.Name = "lednPenaltyPlayerHome1"
        Me.lednPenaltyPlayerHome1.PaddingHoriz = 4
        Me.lednPenaltyPlayerHome1.PaddingVertical = 4
        Me.lednPenaltyPlayerHome1.Size = New System.Drawing.Size(65, 53)
        Me.lednPenaltyPlayerHome1.Spacing = 7
        Me.lednPenaltyPlayerHome1.TabIndex = 31
        Me.lednPenaltyPlayerHome1.Text = "99"
        '
        'lblShotsOnGoalHome
        '
        Me.lblShotsOnGoalHome.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblShotsOnGoalHome.ForeColor = System.Drawing.Color.White
        Me.lblShotsOnGoalHome.Location = New System.Drawing.Point(146, 242)
        Me.lblShotsOnGoalHome.Name = "lblShotsOnGoalHome"
        Me.lblShotsOnGoalHome.Size = New System.Drawing.Size(75, 45)
        Me.lblShotsOnGoalHome.TabIndex = 20
        Me.lblShotsOnGoalHome.Text = "SHOTS ON GOAL"
        Me.lblShotsOnGoalHome.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lblShotsOnGoalHome.UseMnemonic = False
        '
        'lednShotsOnGoalHome
        '
        Me.lednShotsOnGoalHome.BackColor = System.Drawing.Color.Black
        Me.lednShotsOnGoalHome.DigitType = GALRARIX.LED.LEDTypeEnum.Segments
        Me.lednShotsOnGoalHome.FontDigitFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lednShotsOnGoalHome.FontSize = 50
        Me.lednShotsOnGoalHome.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lednShotsOnGoalHome.Location = New System.Drawing.Point(145, 293)
        Me.lednShotsOnGoalHome.MaxValue = CType(99, Long)
        Me.lednShotsOnGoalHome.Name = "lednShotsOnGoalHome"
        Me.lednShotsOnGoalHome.PaddingHoriz = 5
        Me.lednShotsOnGoalHome.PaddingVertical = 5
        Me.lednShotsOnGoalHome.Size = New System.Drawing.Size(76, 60)
        Me.lednShotsOnGoalHome.Spacing = 10
        Me.lednShotsOnGoalHome.TabIndex = 19
        Me.lednShotsOnGoalHome.Text = "8"
        '
        'lblPeriod
        '
        Me.lblPeriod.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.lblPeriod.ForeColor = System.Drawing.Color.White
        Me.lblPeriod.Location = New System.Drawing.Point(408, 330)
        Me.lblPeriod.Name = "lblPeriod"
        Me.lblPeriod.Size = New System.Drawing.Size(136, 28)
        Me.lblPeriod.TabIndex = 30
        Me.lblPeriod.Text = "PERIODg"
        Me.lblPeriod.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblPeriod.UseMnemonic = False
        '
        'picTeamLogoVisitor
        '
        Me.picTeamLogoVisitor.Location = New System.Drawing.Point(869, 283)
        Me.picTeamLogoVisitor.Name = "picTeamLogoVisitor"
        Me.picTeamLogoVisitor.Size = New System.Drawing.Size(60, 71)
        Me.picTeamLogoVisitor.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picTeamLogoVisitor.TabIndex = 48
        Me.picTeamLogoVisitor.TabStop = False
        '
        'lblTeamNameVisitor
        '
        Me.lblTeamNameVisitor.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.75!)
        Me.lblTeamNameVisitor.ForeColor = System.Drawing.Color.White
        Me.lblTeamNameVisitor.Location = New System.Drawing.Point(806, 23)
        Me.lblTeamNameVisitor.Name = "lblTeamNameVisitor"
        Me.lblTeamNameVisitor.Size = New System.Drawing.Size(120, 34)
        Me.lblTeamNameVisitor.TabIndex = 8
        Me.lblTeamNameVisitor.Text = "Team 1 Kicks g"
        Me.lblTeamNameVisitor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblTeamNameVisitor.UseMnemonic = False
        '
        'picTeamLogoHome
        '
        Me.picTeamLogoHome.Location = New System.Drawing.Point(24, 283)
        Me.picTeamLogoHome.Name = "picTeamLogoHome"
        Me.picTeamLogoHome.Size = New System.Drawing.Size(60, 71)
        Me.picTeamLogoHome.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picTeamLogoHome.TabIndex = 46
        Me.picTeamLogoHome.TabStop = False
        '
        'lblGoalHome
        '
        Me.lblGoalHome.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.lblGoalHome.ForeColor = System.Drawing.Color.White
        Me.lblGoalHome.Location = New System.Drawing.Point(324, 179)
        Me.lblGoalHome.Name = "lblGoalHome"
        Me.lblGoalHome.Size = New System.Drawing.Size(96, 33)
        Me.lblGoalHome.TabIndex = 13
        Me.lblGoalHome.Text = "GOAL"
        Me.lblGoalHome.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblGoalHome.UseMnemonic = False
        '
        'lblPenaltyIndicatorsHome
        '
        Me.lblPenaltyIndicatorsHome.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.lblPenaltyIndicatorsHome.ForeColor = System.Drawing.Color.White
        Me.lblPenaltyIndicatorsHome.Location = New System.Drawing.Point(119, 200)
        Me.lblPenaltyIndicatorsHome.Name = "lblPenaltyIndicatorsHome"
        Me.lblPenaltyIndicatorsHome.Size = New System.Drawing.Size(125, 33)
        Me.lblPenaltyIndicatorsHome.TabIndex = 16
        Me.lblPenaltyIndicatorsHome.Text = "Penalty"
        Me.lblPenaltyIndicatorsHome.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPenaltyIndicatorsHome.UseMnemonic = False
        '
        'lblTeamNameHome
        '
        Me.lblTeamNameHome.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.75!)
        Me.lblTeamNameHome.ForeColor = System.Drawing.Color.White
        Me.lblTeamNameHome.Location = New System.Drawing.Point(26, 23)
        Me.lblTeamNameHome.Name = "lblTeamNameHome"
        Me.lblTeamNameHome.Size = New System.Drawing.Size(120, 34)
        Me.lblTeamNameHome.TabIndex = 1
        Me.lblTeamNameHome.Text = "Team 1 Kicks g"
        Me.lblTeamNameHome.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblTeamNameHome.UseMnemonic = False
        '
        'lblCreatedBy
        '
        Me.lblCreatedBy.AutoSize = True
        Me.lblCreatedBy.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCreatedBy.ForeColor = System.Drawing.Color.White
        Me.lblCreatedBy.Location = New System.Drawing.Point(376, 232)
        Me.lblCreatedBy.Name = "lblCreatedBy"
        Me.lblCreatedBy.Size = New System.Drawing.Size(200, 18)
        Me.lblCreatedBy.TabIndex = 17
        Me.lblCreatedBy.Text = "www.sports-display.example"
        '
        'lednPeriod
        '
        Me.lednPeriod.BackColor = System.Drawing.Color.Black
        Me.lednPeriod.DigitType = GALRARIX.LED.LEDTypeEnum.Segments
        Me.lednPeriod.FontDigitFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lednPeriod.FontSize = 55
        Me.lednPeriod.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lednPeriod.Location = New System.Drawing.Point(426, 259)
        Me.lednPeriod.MaxValue = CType(9, Long)
        Me.lednPeriod.Name = "lednPeriod"
        Me.lednPeriod.PaddingHoriz = 5
        Me.lednPeriod.PaddingVertical = 5
        Me.lednPeriod.Size = New System.Drawing.Size(41, 65)
        Me.lednPeriod.Spacing = 10
        Me.lednPeriod.TabIndex = 21
        Me.lednPeriod.Text = "9"
        '
        'lednScoreVisitor
        '
        Me.lednScoreVisitor.BackColor = System.Drawing.Color.Black
        Me.lednScoreVisitor.DigitType = GALRARIX.LED.LEDTypeEnum.Segments
        Me.lednScoreVisitor.FontDigitFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lednScoreVisitor.FontSize = 55
        Me.lednScoreVisitor.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lednScoreVisitor.Location = New System.Drawing.Point(817, 64)
        Me.lednScoreVisitor.MaxValue = CType(199, Long)
        Me.lednScoreVisitor.Name = "lednScoreVisitor"
        Me.lednScoreVisitor.PaddingHoriz = 5
        Me.lednScoreVisitor.PaddingVertical = 5
        Me.lednScoreVisitor.Size = New System.Drawing.Size(99, 65)
        Me.lednScoreVisitor.Spacing = 10
        Me.lednScoreVisitor.TabIndex = 11
        Me.lednScoreVisitor.Text = "199"
        '
        'lednScoreHome
        '
        Me.lednScoreHome.BackColor = System.Drawing.Color.Black
        Me.lednScoreHome.DigitType = GALRARIX.LED.LEDTypeEnum.Segments
        Me.lednScoreHome.FontDigitFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lednScoreHome.FontSize = 55
        Me.lednScoreHome.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lednScoreHome.Location = New System.Drawing.Point(37, 64)
        Me.lednScoreHome.MaxValue = CType(199, Long)
        Me.lednScoreHome.Name = "lednScoreHome"
        Me.lednScoreHome.PaddingHoriz = 5
        Me.lednScoreHome.PaddingVertical = 5
        Me.lednScoreHome.Size = New System.Drawing.Size(99, 65)
        Me.lednScoreHome.Spacing = 10
        Me.lednScoreHome.TabIndex = 9
        Me.lednScoreHome.Text = "199"
        '
        'ledtPeriodTime
        '
        Me.ledtPeriodTime.BackColor = System.Drawing.Color.Black
        Me.ledtPeriodTime.DigitType = GALRARIX.LED.LEDTypeEnum.Segments
        Me.ledtPeriodTime.FontDigitFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ledtPeriodTime.FontSize = 75
        Me.ledtPeriodTime.ForeColor = System.Drawing.Color.Red
        Me.ledtPeriodTime.Location = New System.Drawing.Point(272, 26)
        Me.ledtPeriodTime.Name = "ledtPeriodTime"
        Me.ledtPeriodTime.PaddingHoriz = 8
        Me.ledtPeriodTime.PaddingSeparator = 10
        Me.ledtPeriodTime.PaddingVertical = 8
        Me.ledtPeriodTime.Parts = New Long(1) {99, 99}
        Me.ledtPeriodTime.SeparatorColor = System.Drawing.Color.White
        Me.ledtPeriodTime.ShowSeparators = True
        Me.ledtPeriodTime.Size = New System.Drawing.Size(248, 91)
        Me.ledtPeriodTime.Spacing = 18
        Me.ledtPeriodTime.TabIndex = 2
        Me.ledtPeriodTime.Text = "59:59"
        Me.ledtPeriodTime.TextMode = GALRARIX.LED.LEDTime.TextModeEnum.Interpreted
        '
        'MyHighlight
        '
        Me.MyHighlight.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MyHighlight.HideHighlight = False
        Me.MyHighlight.Location = New System.Drawing.Point(537, 367)
        Me.MyHighlight.Name = "MyHighlight"
        Me.MyHighlight.Size = New System.Drawing.Size(20, 22)
        Me.MyHighlight.TabIndex = 14
        Me.MyHighlight.TabStop = False
        Me.MyHighlight.Thickness = CType(0, Long)
        Me.MyHighlight.ThicknessProportion = 1.0!
        '
        'tsPenaltyEditTime
        '
        Me.tsPenaltyEditTime.AutoValidate = System.Windows.Forms.AutoValidate.EnablePreventFocusChange
        Me.tsPenaltyEditTime.BackColor = System.Drawing.Color.Transparent
        Me.tsPenaltyEditTime.BoxWidthHours = CType(50, Long)
        Me.tsPenaltyEditTime.BoxWidthMinutes = CType(50, Long)
        Me.tsPenaltyEditTime.BoxWidthSeconds = CType(50, Long)
        Me.tsPenaltyEditTime.ForeColor = System.Drawing.Color.White
        Me.tsPenaltyEditTime.LabelFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.tsPenaltyEditTime.LabelWidth = CType(87, Long)
        Me.tsPenaltyEditTime.Location = New System.Drawing.Point(376, 396)
        Me.tsPenaltyEditTime.MaxHours = CType(0, Long)
        Me.tsPenaltyEditTime.MaxMinutes = CType(19, Long)
        Me.tsPenaltyEditTime.MaxSeconds = CType(59, Long)
        Me.tsPenaltyEditTime.Name = "tsPenaltyEditTime"
        Me.tsPenaltyEditTime.Size = New System.Drawing.Size(200, 26)
        Me.tsPenaltyEditTime.TabIndex = 49
        Me.tsPenaltyEditTime.Time = System.TimeSpan.Parse("00:19:59")
        Me.tsPenaltyEditTime.TimeFont = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.tsPenaltyEditTime.TimeLabel = "Penalty:"
        '
        'lblPenaltyEditPlayer
        '
        Me.lblPenaltyEditPlayer.AutoSize = True
        Me.lblPenaltyEditPlayer.BackColor = System.Drawing.Color.Transparent
        Me.lblPenaltyEditPlayer.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblPenaltyEditPlayer.ForeColor = System.Drawing.Color.White
        Me.lblPenaltyEditPlayer.Location = New System.Drawing.Point(376, 367)
        Me.lblPenaltyEditPlayer.Name = "lblPenaltyEditPlayer"
        Me.lblPenaltyEditPlayer.Size = New System.Drawing.Size(63, 20)
        Me.lblPenaltyEditPlayer.TabIndex = 47
        Me.lblPenaltyEditPlayer.Text = "Player:"
        '
        'btnPenaltyEditSave
        '
        Me.btnPenaltyEditSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnPenaltyEditSave.Location = New System.Drawing.Point(376, 428)
        Me.btnPenaltyEditSave.Name = "btnPenaltyEditSave"
        Me.btnPenaltyEditSave.Size = New System.Drawing.Size(200, 30)
        Me.btnPenaltyEditSave.TabIndex = 50
        Me.btnPenaltyEditSave.Text = "Save"
        Me.btnPenaltyEditSave.UseVisualStyleBackColor = True
        '
        'btnNewPenaltyHome
        '
        Me.btnNewPenaltyHome.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnNewPenaltyHome.Location = New System.Drawing.Point(233, 368)
        Me.btnNewPenaltyHome.Name = "btnNewPenaltyHome"
        Me.btnNewPenaltyHome.Size = New System.Drawing.Size(137, 30)
        Me.btnNewPenaltyHome.TabIndex = 36
        Me.btnNewPenaltyHome.TabStop = False
        Me.btnNewPenaltyHome.Text = "New Penalty"
        Me.btnNewPenaltyHome.UseVisualStyleBackColor = True
        '
        'btnEditPenaltyHome
        '
        Me.btnEditPenaltyHome.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnEditPenaltyHome.Location = New System.Drawing.Point(233, 398)
        Me.btnEditPenaltyHome.Name = "btnEditPenaltyHome"
        Me.btnEditPenaltyHome.Size = New System.Drawing.Size(137, 30)
        Me.btnEditPenaltyHome.TabIndex = 37
        Me.btnEditPenaltyHome.TabStop = False
        Me.btnEditPenaltyHome.Text = "Edit Selected"
        Me.btnEditPenaltyHome.UseVisualStyleBackColor = True
        '
        'btnDeletePenaltyHome
        '
        Me.btnDeletePenaltyHome.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnDeletePenaltyHome.Location = New System.Drawing.Point(233, 428)
        Me.btnDeletePenaltyHome.Name = "btnDeletePenaltyHome"
        Me.btnDeletePenaltyHome.Size = New System.Drawing.Size(137, 30)
        Me.btnDeletePenaltyHome.TabIndex = 38
        Me.btnDeletePenaltyHome.TabStop = False
        Me.btnDeletePenaltyHome.Text = "Delete Selected"
        Me.btnDeletePenaltyHome.UseVisualStyleBackColor = True
        '
        'btnNewPenaltyVisitor
        '
        Me.btnNewPenaltyVisitor.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnNewPenaltyVisitor.Location = New System.Drawing.Point(583, 368)
        Me.btnNewPenaltyVisitor.Name = "btnNewPenaltyVisitor"
        Me.btnNewPenaltyVisitor.Size = New System.Drawing.Size(137, 30)
        Me.btnNewPenaltyVisitor.TabIndex = 44
        Me.btnNewPenaltyVisitor.TabStop = False
        Me.btnNewPenaltyVisitor.Text = "New Penalty"
        Me.btnNewPenaltyVisitor.UseVisualStyleBackColor = True
        '
        'btnEditPenaltyVisitor
        '
        Me.btnEditPenaltyVisitor.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnEditPenaltyVisitor.Location = New System.Drawing.Point(583, 398)
        Me.btnEditPenaltyVisitor.Name = "btnEditPenaltyVisitor"
        Me.btnEditPenaltyVisitor.Size = New System.Drawing.Size(137, 30)
        Me.btnEditPenaltyVisitor.TabIndex = 45
        Me.btnEditPenaltyVisitor.TabStop = False
        Me.btnEditPenaltyVisitor.Text = "Edit Selected"
        Me.btnEditPenaltyVisitor.UseVisualStyleBackColor = True
        '
        'btnDeletePenaltyVisitor
        '
        Me.btnDeletePenaltyVisitor.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnDeletePenaltyVisitor.Location = New System.Drawing.Point(583, 428)
        Me.btnDeletePenaltyVisitor.Name = "btnDeletePenaltyVisitor"
        Me.btnDeletePenaltyVisitor.Size = New System.Drawing.Size(137, 30)
        Me.btnDeletePenaltyVisitor.TabIndex = 46
        Me.btnDeletePenaltyVisitor.TabStop = False
        Me.btnDeletePenaltyVisitor.Text = "Delete Selected"
        Me.btnDeletePenaltyVisitor.UseVisualStyleBackColor = True
        '
        'btnStartStopAllClocks
        '
        Me.btnStartStopAllClocks.BackColor = System.Drawing.Color.Transparent
        Me.btnStartStopAllClocks.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnStartStopAllClocks.Location = New System.Drawing.Point(657, 25)
        Me.btnStartStopAllClocks.Name = "btnStartStopAllClocks"
        Me.btnStartStopAllClocks.Size = New System.Drawing.Size(130, 50)
        Me.btnStartStopAllClocks.TabIndex = 3
        Me.btnStartStopAllClocks.TabStop = False
        Me.btnStartStopAllClocks.Text = "Start/Stop All Clocks"
        Me.btnStartStopAllClocks.UseVisualStyleBackColor = True
        '
        'txtPenaltyEditPlayer
        '
        Me.txtPenaltyEditPlayer.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.txtPenaltyEditPlayer.Location = New System.Drawing.Point(463, 364)
        Me.txtPenaltyEditPlayer.MaxLength = 2
        Me.txtPenaltyEditPlayer.Name = "txtPenaltyEditPlayer"
        Me.txtPenaltyEditPlayer.Size = New System.Drawing.Size(40, 26)
        Me.txtPenaltyEditPlayer.TabIndex = 48
        Me.txtPenaltyEditPlayer.Text = "99"
        '
        'dgvPenaltyListHome
        '
        Me.dgvPenaltyListHome.AllowUserToAddRows = False
        Me.dgvPenaltyListHome.AllowUserToDeleteRows = False
        Me.dgvPenaltyListHome.AllowUserToResizeColumns = False
        Me.dgvPenaltyListHome.AllowUserToResizeRows = False
        Me.dgvPenaltyListHome.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvPenaltyListHome.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgvPenaltyListHome.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvPenaltyListHome.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvPenaltyListHome.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvPenaltyListHome.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvPenaltyListHome.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colHomePlayer, Me.colHomePenalty})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvPenaltyListHome.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvPenaltyListHome.GridColor = System.Drawing.SystemColors.Window
        Me.dgvPenaltyListHome.Location = New System.Drawing.Point(233, 262)
        Me.dgvPenaltyListHome.Name = "dgvPenaltyListHome"
        Me.dgvPenaltyListHome.ReadOnly = True
        Me.dgvPenaltyListHome.RowHeadersVisible = False
        Me.dgvPenaltyListHome.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvPenaltyListHome.Size = New System.Drawing.Size(137, 105)
        Me.dgvPenaltyListHome.TabIndex = 57
        Me.dgvPenaltyListHome.TabStop = False
        '
        'colHomePlayer
        '
        Me.colHomePlayer.FillWeight = 45.0!
        Me.colHomePlayer.HeaderText = "Player"
        Me.colHomePlayer.Name = "colHomePlayer"
        Me.colHomePlayer.ReadOnly = True
        Me.colHomePlayer.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colHomePenalty
        '
        Me.colHomePenalty.FillWeight = 55.0!
        Me.colHomePenalty.HeaderText = "Penalty"
        Me.colHomePenalty.Name = "colHomePenalty"
        Me.colHomePenalty.ReadOnly = True
        Me.colHomePenalty.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'dgvPenaltyListVisitor
        '
        Me.dgvPenaltyListVisitor.AllowUserToAddRows = False
        Me.dgvPenaltyListVisitor.AllowUserToDeleteRows = False
        Me.dgvPenaltyListVisitor.AllowUserToResizeColumns = False
        Me.dgvPenaltyListVisitor.AllowUserToResizeRows = False
        Me.dgvPenaltyListVisitor.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvPenaltyListVisitor.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvPenaltyListVisitor.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvPenaltyListVisitor.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvPenaltyListVisitor.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvPenaltyListVisitor.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colVisitorPlayer, Me.colVisitorPenalty})
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvPenaltyListVisitor.DefaultCellStyle = DataGridViewCellStyle4
        Me.dgvPenaltyListVisitor.GridColor = System.Drawing.SystemColors.Window
        Me.dgvPenaltyListVisitor.Location = New System.Drawing.Point(583, 262)
        Me.dgvPenaltyListVisitor.Name = "dgvPenaltyListVisitor"
        Me.dgvPenaltyListVisitor.ReadOnly = True
        Me.dgvPenaltyListVisitor.RowHeadersVisible = False
        Me.dgvPenaltyListVisitor.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvPenaltyListVisitor.Size = New System.Drawing.Size(137, 105)
        Me.dgvPenaltyListVisitor.TabIndex = 58
        Me.dgvPenaltyListVisitor.TabStop = False
        '
        'colVisitorPlayer
        '
        Me.colVisitorPlayer.FillWeight = 45.0!
        Me.colVisitorPlayer.HeaderText = "Player"
        Me.colVisitorPlayer.Name = "colVisitorPlayer"
        Me.colVisitorPlayer.ReadOnly = True
        Me.colVisitorPlayer.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colVisitorPenalty
        '
        Me.colVisitorPenalty.FillWeight = 55.0!
        Me.colVisitorPenalty.HeaderText = "Penalty"
        Me.colVisitorPenalty.Name = "colVisitorPenalty"
        Me.colVisitorPenalty.ReadOnly = True
        Me.colVisitorPenalty.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'btnShotsOnGoalHomeMinus1
        '
        Me.btnShotsOnGoalHomeMinus1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnShotsOnGoalHomeMinus1.Location = New System.Drawing.Point(87, 323)
        Me.btnShotsOnGoalHomeMinus1.Name = "btnShotsOnGoalHomeMinus1"
        Me.btnShotsOnGoalHomeMinus1.Size = New System.Drawing.Size(55, 32)
        Me.btnShotsOnGoalHomeMinus1.TabIndex = 60
        Me.btnShotsOnGoalHomeMinus1.TabStop = False
        Me.btnShotsOnGoalHomeMinus1.Text = "- 1"
        Me.btnShotsOnGoalHomeMinus1.UseVisualStyleBackColor = True
        '
        'btnShotsOnGoalHomePlus1
        '
        Me.btnShotsOnGoalHomePlus1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnShotsOnGoalHomePlus1.Location = New System.Drawing.Point(87, 281)
        Me.btnShotsOnGoalHomePlus1.Name = "btnShotsOnGoalHomePlus1"
        Me.btnShotsOnGoalHomePlus1.Size = New System.Drawing.Size(55, 42)
        Me.btnShotsOnGoalHomePlus1.TabIndex = 59
        Me.btnShotsOnGoalHomePlus1.TabStop = False
        Me.btnShotsOnGoalHomePlus1.Text = "+ 1"
        Me.btnShotsOnGoalHomePlus1.UseVisualStyleBackColor = True
        '
        'btnShotsOnGoalVisitorMinus1
        '
        Me.btnShotsOnGoalVisitorMinus1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnShotsOnGoalVisitorMinus1.Location = New System.Drawing.Point(810, 323)
        Me.btnShotsOnGoalVisitorMinus1.Name = "btnShotsOnGoalVisitorMinus1"
        Me.btnShotsOnGoalVisitorMinus1.Size = New System.Drawing.Size(55, 32)
        Me.btnShotsOnGoalVisitorMinus1.TabIndex = 62
        Me.btnShotsOnGoalVisitorMinus1.TabStop = False
        Me.btnShotsOnGoalVisitorMinus1.Text = "- 1"
        Me.btnShotsOnGoalVisitorMinus1.UseVisualStyleBackColor = True
        '
        'btnShotsOnGoalVisitorPlus1
        '
        Me.btnShotsOnGoalVisitorPlus1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnShotsOnGoalVisitorPlus1.Location = New System.Drawing.Point(810, 281)
        Me.btnShotsOnGoalVisitorPlus1.Name = "btnShotsOnGoalVisitorPlus1"
        Me.btnShotsOnGoalVisitorPlus1.Size = New System.Drawing.Size(55, 42)
        Me.btnShotsOnGoalVisitorPlus1.TabIndex = 61
        Me.btnShotsOnGoalVisitorPlus1.TabStop = False
        Me.btnShotsOnGoalVisitorPlus1.Text = "+ 1"
        Me.btnShotsOnGoalVisitorPlus1.UseVisualStyleBackColor = True
        '
        'btnScoreHomeMinus1
        '
        Me.btnScoreHomeMinus1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnScoreHomeMinus1.Location = New System.Drawing.Point(86, 135)
        Me.btnScoreHomeMinus1.Name = "btnScoreHomeMinus1"
        Me.btnScoreHomeMinus1.Size = New System.Drawing.Size(50, 43)
        Me.btnScoreHomeMinus1.TabIndex = 63
        Me.btnScoreHomeMinus1.TabStop = False
        Me.btnScoreHomeMinus1.Text = "- 1"
        Me.btnScoreHomeMinus1.UseVisualStyleBackColor = True
        '
        'btnScoreVisitorMinus1
        '
        Me.btnScoreVisitorMinus1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnScoreVisitorMinus1.Location = New System.Drawing.Point(866, 135)
        Me.btnScoreVisitorMinus1.Name = "btnScoreVisitorMinus1"
        Me.btnScoreVisitorMinus1.Size = New System.Drawing.Size(50, 43)
        Me.btnScoreVisitorMinus1.TabIndex = 64
        Me.btnScoreVisitorMinus1.TabStop = False
        Me.btnScoreVisitorMinus1.Text = "- 1"
        Me.btnScoreVisitorMinus1.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnExit.Location = New System.Drawing.Point(593, 470)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(108, 41)
        Me.btnExit.TabIndex = 65
        Me.btnExit.TabStop = False
        Me.btnExit.Text = "Exit"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnTimeOut
        '
        Me.btnTimeOut.BackColor = System.Drawing.Color.Transparent
        Me.btnTimeOut.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnTimeOut.Location = New System.Drawing.Point(657, 126)
        Me.btnTimeOut.Name = "btnTimeOut"
        Me.btnTimeOut.Size = New System.Drawing.Size(130, 34)
        Me.btnTimeOut.TabIndex = 67
        Me.btnTimeOut.TabStop = False
        Me.btnTimeOut.Text = "Timeout"
        Me.btnTimeOut.UseVisualStyleBackColor = True
        '
        'btnHelp
        '
        Me.btnHelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnHelp.Location = New System.Drawing.Point(251, 470)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(108, 41)
        Me.btnHelp.TabIndex = 68
        Me.btnHelp.TabStop = False
        Me.btnHelp.Text = "Help"
        Me.btnHelp.UseVisualStyleBackColor = True
        '
        'btnOptions
        '
        Me.btnOptions.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnOptions.Location = New System.Drawing.Point(365, 470)
        Me.btnOptions.Name = "btnOptions"
        Me.btnOptions.Size = New System.Drawing.Size(108, 41)
        Me.btnOptions.TabIndex = 69
        Me.btnOptions.TabStop = False
        Me.btnOptions.Text = "Options"
        Me.btnOptions.UseVisualStyleBackColor = True
        '
        'lblTimeout
        '
        Me.lblTimeout.AutoSize = True
        Me.lblTimeout.BackColor = System.Drawing.Color.Black
        Me.lblTimeout.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!)
        Me.lblTimeout.ForeColor = System.Drawing.Color.Red
        Me.lblTimeout.Location = New System.Drawing.Point(525, 134)
        Me.lblTimeout.Name = "lblTimeout"
        Me.lblTimeout.Size = New System.Drawing.Size(41, 25)
        Me.lblTimeout.TabIndex = 70
        Me.lblTimeout.Text = "TO"
        Me.lblTimeout.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblTimeout.Visible = False
        '
        'btnGameClock
        '
        Me.btnGameClock.BackColor = System.Drawing.Color.Transparent
        Me.btnGameClock.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnGameClock.Location = New System.Drawing.Point(525, 76)
        Me.btnGameClock.Name = "btnGameClock"
        Me.btnGameClock.Size = New System.Drawing.Size(130, 50)
        Me.btnGameClock.TabIndex = 94
        Me.btnGameClock.TabStop = False
        Me.btnGameClock.Text = "Game / Clock"
        Me.btnGameClock.UseVisualStyleBackColor = False
        '
        'btnNewGame
        '
        Me.btnNewGame.BackColor = System.Drawing.Color.Transparent
        Me.btnNewGame.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnNewGame.Location = New System.Drawing.Point(479, 470)
        Me.btnNewGame.Name = "btnNewGame"
        Me.btnNewGame.Size = New System.Drawing.Size(108, 41)
        Me.btnNewGame.TabIndex = 95
        Me.btnNewGame.TabStop = False
        Me.btnNewGame.Text = "New Game"
        Me.btnNewGame.UseVisualStyleBackColor = False
        '
        'btnBuzzer
        '
        Me.btnBuzzer.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnBuzzer.Location = New System.Drawing.Point(168, 76)
        Me.btnBuzzer.Name = "btnBuzzer"
        Me.btnBuzzer.Size = New System.Drawing.Size(99, 50)
        Me.btnBuzzer.TabIndex = 96
        Me.btnBuzzer.TabStop = False
        Me.btnBuzzer.Text = "Buzzer"
        Me.btnBuzzer.UseVisualStyleBackColor = True
        '
        'btnHorn
        '
        Me.btnHorn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btnHorn.Location = New System.Drawing.Point(168, 25)
        Me.btnHorn.Name = "btnHorn"
        Me.btnHorn.Size = New System.Drawing.Size(99, 50)
        Me.btnHorn.TabIndex = 97
        Me.btnHorn.TabStop = False
        Me.btnHorn.Text = "Horn"
        Me.btnHorn.UseVisualStyleBackColor = True
        '
        'shpInner
        '
        Me.shpInner.BorderColor = System.Drawing.Color.White
        Me.shpInner.BorderWidth = 7
        Me.shpInner.CornerRadius = 15
        Me.shpInner.Location = New System.Drawing.Point(155, 14)
        Me.shpInner.Name = "shpInner"
        Me.shpInner.SelectionColor = System.Drawing.Color.Transparent
        Me.shpInner.Size = New System.Drawing.Size(642, 152)
        '
        'frmController
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(952, 532)
        Me.Controls.Add(Me.btnHorn)
        Me.Controls.Add(Me.btnBuzzer)
        Me.Controls.Add(Me.btnNewGame)
        Me.Controls.Add(Me.btnGameClock)
        Me.Controls.Add(Me.lblTimeout)
        Me.Controls.Add(Me.btnOptions)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.btnTimeOut)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnScoreVisitorMinus1)
        Me.Controls.Add(Me.btnScoreHomeMinus1)
        Me.Controls.Add(Me.btnShotsOnGoalVisitorMinus1)
        Me.Controls.Add(Me.btnShotsOnGoalVisitorPlus1)
        Me.Controls.Add(Me.btnShotsOnGoalHomeMinus1)
        Me.Controls.Add(Me.btnShotsOnGoalHomePlus1)
        Me.Controls.Add(Me.dgvPenaltyListVisitor)
        Me.Controls.Add(Me.dgvPenaltyListHome)
        Me.Controls.Add(Me.txtPenaltyEditPlayer)
        Me.Controls.Add(Me.btnStartStopAllClocks)
        Me.Controls.Add(Me.btnNewPenaltyVisitor)
        Me.Controls.Add(Me.btnEditPenaltyVisitor)
        Me.Controls.Add(Me.btnDeletePenaltyVisitor)
        Me.Controls.Add(Me.btnNewPenaltyHome)
        Me.Controls.Add(Me.btnEditPenaltyHome)
        Me.Controls.Add(Me.btnDeletePenaltyHome)
        Me.Controls.Add(Me.btnPenaltyEditSave)
        Me.Controls.Add(Me.lblPenaltyEditPlayer)
        Me.Controls.Add(Me.tsPenaltyEditTime)
        Me.Controls.Add(Me.lblGoalVisitor)
        Me.Controls.Add(Me.lblPenaltyIndicatorsVisitor)
        Me.Controls.Add(Me.lblPenaltyTimeVisitor)
        Me.Controls.Add(Me.lblPenaltyPlayerVisitor)
        Me.Controls.Add(Me.lblShotsOnGoalVisitor)
        Me.Controls.Add(Me.lednShotsOnGoalVisitor)
        Me.Controls.Add(Me.lblPenaltyTimeHome)
        Me.Controls.Add(Me.lblPenaltyPlayerHome)
        Me.Controls.Add(Me.lblShotsOnGoalHome)
        Me.Controls.Add(Me.lednShotsOnGoalHome)
        Me.Controls.Add(Me.lblPeriod)
        Me.Controls.Add(Me.picTeamLogoVisitor)
        Me.Controls.Add(Me.lblTeamNameVisitor)
        Me.Controls.Add(Me.picTeamLogoHome)
        Me.Controls.Add(Me.lblGoalHome)
        Me.Controls.Add(Me.lblPenaltyIndicatorsHome)
        Me.Controls.Add(Me.lblTeamNameHome)
        Me.Controls.Add(Me.lblCreatedBy)
        Me.Controls.Add(Me.lednPeriod)
        Me.Controls.Add(Me.lednScoreVisitor)
        Me.Controls.Add(Me.lednScoreHome)
        Me.Controls.Add(Me.ledtPeriodTime)
        Me.Controls.Add(Me.MyHighlight)
        Me.Controls.Add(Me.btnSetTime)
        Me.Controls.Add(Me.tsPeriodTime)
        Me.Controls.Add(Me.btnResetClock)
        Me.Controls.Add(Me.btnStartStopPeriodClock)
        Me.Controls.Add(Me.btnPeriodMinus1)
        Me.Controls.Add(Me.btnPeriodPlus1)
        Me.Controls.Add(Me.btnScoreVisitorPlus1)
        Me.Controls.Add(Me.btnScoreHomePlus1)
        Me.Controls.Add(Me.picScoreboardLogo)
        Me.Controls.Add(Me.ledtPenaltyTimeVisitor2)
        Me.Controls.Add(Me.ledtPenaltyTimeVisitor1)
        Me.Controls.Add(Me.lednPenaltyPlayerVisitor2)
        Me.Controls.Add(Me.lednPenaltyPlayerVisitor1)
        Me.Controls.Add(Me.ledtPenaltyTimeHome2)
        Me.Controls.Add(Me.ledtPenaltyTimeHome1)
        Me.Controls.Add(Me.lednPenaltyPlayerHome2)
        Me.Controls.Add(Me.lednPenaltyPlayerHome1)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frmController"
        Me.Text = "Control Screen - Hockey Scoreboard Pro"
        CType(Me.picScoreboardLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeamLogoVisitor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeamLogoHome, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvPenaltyListHome, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvPenaltyListVisitor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnScoreHomePlus1 As System.Windows.Forms.Button
    Friend WithEvents btnScoreVisitorPlus1 As System.Windows.Forms.Button
    Friend WithEvents btnPeriodPlus1 As System.Windows.Forms.Button
    Friend WithEvents btnPeriodMinus1 As System.Windows.Forms.Button
    Friend WithEvents btnStartStopPeriodClock As System.Windows.Forms.Button
    Friend WithEvents btnResetClock As System.Windows.Forms.Button
    Friend WithEvents tsPeriodTime As GALRARIX.Options.TimeSelect
    Friend WithEvents btnSetTime As System.Windows.Forms.Button
    Friend WithEvents shpOuter As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpGoalHome As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpGoalVisitor As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpPenaltyIndicatorVisitor1 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpPenaltyIndicatorVisitor2 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpPenaltyIndicatorHome1 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpPenaltyIndicatorHome2 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents lblGoalVisitor As System.Windows.Forms.Label
    Friend WithEvents lblPenaltyIndicatorsVisitor As System.Windows.Forms.Label
    Friend WithEvents ledtPenaltyTimeVisitor2 As GALRARIX.LED.LEDTime
    Friend WithEvents lblPenaltyTimeVisitor As System.Windows.Forms.Label
    Friend WithEvents ledtPenaltyTimeVisitor1 As GALRARIX.LED.LEDTime
    Friend WithEvents lblPenaltyPlayerVisitor As System.Windows.Forms.Label
    Friend WithEvents lednPenaltyPlayerVisitor2 As GALRARIX.LED.LEDNumber
    Friend WithEvents lednPenaltyPlayerVisitor1 As GALRARIX.LED.LEDNumber
    Friend WithEvents lblShotsOnGoalVisitor As System.Windows.Forms.Label
    Friend WithEvents lednShotsOnGoalVisitor As GALRARIX.LED.LEDNumber
    Friend WithEvents ledtPenaltyTimeHome2 As GALRARIX.LED.LEDTime
    Friend WithEvents lblPenaltyTimeHome As System.Windows.Forms.Label
    Friend WithEvents ledtPenaltyTimeHome1 As GALRARIX.LED.LEDTime
    Friend WithEvents picScoreboardLogo As System.Windows.Forms.PictureBox
    Friend WithEvents lblPenaltyPlayerHome As System.Windows.Forms.Label
    Friend WithEvents lednPenaltyPlayerHome2 As GALRARIX.LED.LEDNumber
    Friend WithEvents lednPenaltyPlayerHome1 As GALRARIX.LED.LEDNumber
    Friend WithEvents lblShotsOnGoalHome As System.Windows.Forms.Label
    Friend WithEvents lednShotsOnGoalHome As GALRARIX.LED.LEDNumber
    Friend WithEvents lblPeriod As System.Windows.Forms.Label
    Friend WithEvents picTeamLogoVisitor As System.Windows.Forms.PictureBox
    Friend WithEvents lblTeamNameVisitor As System.Windows.Forms.Label
    Friend WithEvents picTeamLogoHome As System.Windows.Forms.PictureBox
    Friend WithEvents lblGoalHome As System.Windows.Forms.Label
    Friend WithEvents lblPenaltyIndicatorsHome As System.Windows.Forms.Label
    Friend WithEvents lblTeamNameHome As System.Windows.Forms.Label
    Friend WithEvents lblCreatedBy As System.Windows.Forms.Label
    Friend WithEvents lednPeriod As GALRARIX.LED.LEDNumber
    Friend WithEvents lednScoreVisitor As GALRARIX.LED.LEDNumber
    Friend WithEvents lednScoreHome As GALRARIX.LED.LEDNumber
    Friend WithEvents ledtPeriodTime As GALRARIX.LED.LEDTime
    Friend WithEvents MyHighlight As GALRARIX.Common.Highlight
    Friend WithEvents tsPenaltyEditTime As GALRARIX.Options.TimeSelect
    Friend WithEvents lblPenaltyEditPlayer As System.Windows.Forms.Label
    Friend WithEvents btnPenaltyEditSave As System.Windows.Forms.Button
    Friend WithEvents btnNewPenaltyHome As System.Windows.Forms.Button
    Friend WithEvents btnEditPenaltyHome As System.Windows.Forms.Button
    Friend WithEvents btnDeletePenaltyHome As System.Windows.Forms.Button
    Friend WithEvents btnNewPenaltyVisitor As System.Windows.Forms.Button
    Friend WithEvents btnEditPenaltyVisitor As System.Windows.Forms.Button
    Friend WithEvents btnDeletePenaltyVisitor As System.Windows.Forms.Button
    Friend WithEvents btnStartStopAllClocks As System.Windows.Forms.Button
    Friend WithEvents txtPenaltyEditPlayer As System.Windows.Forms.TextBox
    Friend WithEvents dgvPenaltyListHome As System.Windows.Forms.DataGridView
    Friend WithEvents dgvPenaltyListVisitor As System.Windows.Forms.DataGridView
    Friend WithEvents colHomePlayer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colHomePenalty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colVisitorPlayer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colVisitorPenalty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnShotsOnGoalHomeMinus1 As System.Windows.Forms.Button
    Friend WithEvents btnShotsOnGoalHomePlus1 As System.Windows.Forms.Button
    Friend WithEvents btnShotsOnGoalVisitorMinus1 As System.Windows.Forms.Button
    Friend WithEvents btnShotsOnGoalVisitorPlus1 As System.Windows.Forms.Button
    Friend WithEvents btnScoreHomeMinus1 As System.Windows.Forms.Button
    Friend WithEvents btnScoreVisitorMinus1 As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnTimeOut As System.Windows.Forms.Button
    Friend WithEvents btnHelp As System.Windows.Forms.Button
    Friend WithEvents btnOptions As System.Windows.Forms.Button
    Friend WithEvents lblTimeout As System.Windows.Forms.Label
    Friend WithEvents btnGameClock As System.Windows.Forms.Button
    Friend WithEvents btnNewGame As System.Windows.Forms.Button
    Friend WithEvents btnBuzzer As System.Windows.Forms.Button
    Friend WithEvents btnHorn As System.Windows.Forms.Button
    Friend WithEvents shpInner As Microsoft.VisualBasic.PowerPacks.RectangleShape

End Class
