<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmScoreboard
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmScoreboard))
        Me.lblTeamNameHome = New System.Windows.Forms.Label()
        Me.lednScoreHome = New GALRARIX.LED.LEDNumber()
        Me.picTeamLogoHome = New System.Windows.Forms.PictureBox()
        Me.lblPenaltyIndicatorsHome = New System.Windows.Forms.Label()
        Me.lblShotsOnGoalHome = New System.Windows.Forms.Label()
        Me.lednShotsOnGoalHome = New GALRARIX.LED.LEDNumber()
        Me.lblPenaltyPlayerHome = New System.Windows.Forms.Label()
        Me.lblPenaltyTimeHome = New System.Windows.Forms.Label()
        Me.lednPenaltyPlayerHome1 = New GALRARIX.LED.LEDNumber()
        Me.ledtPenaltyTimeHome1 = New GALRARIX.LED.LEDTime()
        Me.lednPenaltyPlayerHome2 = New GALRARIX.LED.LEDNumber()
        Me.ledtPenaltyTimeHome2 = New GALRARIX.LED.LEDTime()
        Me.lblGoalHome = New System.Windows.Forms.Label()
        Me.lblTeamNameVisitor = New System.Windows.Forms.Label()
        Me.lednScoreVisitor = New GALRARIX.LED.LEDNumber()
        Me.picTeamLogoVisitor = New System.Windows.Forms.PictureBox()
        Me.lblPenaltyIndicatorsVisitor = New System.Windows.Forms.Label()
        Me.lblShotsOnGoalVisitor = New System.Windows.Forms.Label()
        Me.lednShotsOnGoalVisitor = New GALRARIX.LED.LEDNumber()
        Me.lblPenaltyPlayerVisitor = New System.Windows.Forms.Label()
        Me.lblPenaltyTimeVisitor = New System.Windows.Forms.Label()
        Me.lednPenaltyPlayerVisitor1 = New GALRARIX.LED.LEDNumber()
        Me.ledtPenaltyTimeVisitor1 = New GALRARIX.LED.LEDTime()
        Me.lednPenaltyPlayerVisitor2 = New GALRARIX.LED.LEDNumber()
        Me.ledtPenaltyTimeVisitor2 = New GALRARIX.LED.LEDTime()
        Me.lblGoalVisitor = New System.Windows.Forms.Label()
        Me.ledtPeriodTime = New GALRARIX.LED.LEDTime()
        Me.lblTimeout = New System.Windows.Forms.Label()
        Me.lednPeriod = New GALRARIX.LED.LEDNumber()
        Me.lblPeriod = New System.Windows.Forms.Label()
        Me.picScoreboardLogo = New System.Windows.Forms.PictureBox()
        Me.btnOptions = New System.Windows.Forms.Button()
        Me.MyHighlight = New GALRARIX.Common.Highlight()
        Me.shpPenaltyIndicatorHome2 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpPenaltyIndicatorHome1 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpGoalHome = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpPenaltyIndicatorVisitor2 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpPenaltyIndicatorVisitor1 = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpGoalVisitor = New Microsoft.VisualBasic.PowerPacks.OvalShape()
        Me.shpInner = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.shpOuter = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.tmrClock = New System.Windows.Forms.Timer(Me.components)
        CType(Me.picTeamLogoHome, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTeamLogoVisitor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picScoreboardLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblTeamNameHome
        '
        Me.lblTeamNameHome.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!)
        Me.lblTeamNameHome.ForeColor = System.Drawing.Color.White
        Me.lblTeamNameHome.Location = New System.Drawing.Point(30, 28)
        Me.lblTeamNameHome.Name = "lblTeamNameHome"
        Me.lblTeamNameHome.Size = New System.Drawing.Size(230, 40)
        Me.lblTeamNameHome.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblTeamNameHome.UseMnemonic = False
        Me.lblTeamNameHome.TabIndex = 0
        '
        'lednScoreHome
        '
        Me.lednScoreHome.BackColor = System.Drawing.Color.Black
        Me.lednScoreHome.FontSize = 55
        Me.lednScoreHome.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lednScoreHome.Location = New System.Drawing.Point(70, 74)
        Me.lednScoreHome.MaxValue = CType(199, Long)
        Me.lednScoreHome.Name = "lednScoreHome"
        Me.lednScoreHome.PaddingHoriz = 6
        Me.lednScoreHome.PaddingVertical = 6
        Me.lednScoreHome.Size = New System.Drawing.Size(150, 96)
        Me.lednScoreHome.Spacing = 12
        Me.lednScoreHome.TabStop = False
        Me.lednScoreHome.TabIndex = 1
        '
        'picTeamLogoHome
        '
        Me.picTeamLogoHome.Location = New System.Drawing.Point(24, 283)
        Me.picTeamLogoHome.Name = "picTeamLogoHome"
        Me.picTeamLogoHome.Size = New System.Drawing.Size(60, 71)
        Me.picTeamLogoHome.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picTeamLogoHome.TabStop = False
        Me.picTeamLogoHome.TabIndex = 2
        '
        'lblPenaltyIndicatorsHome
        '
        Me.lblPenaltyIndicatorsHome.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.lblPenaltyIndicatorsHome.ForeColor = System.Drawing.Color.White
        Me.lblPenaltyIndicatorsHome.Location = New System.Drawing.Point(119, 200)
        Me.lblPenaltyIndicatorsHome.Name = "lblPenaltyIndicatorsHome"
        Me.lblPenaltyIndicatorsHome.Size = New System.Drawing.Size(125, 33)
        Me.lblPenaltyIndicatorsHome.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPenaltyIndicatorsHome.UseMnemonic = False
        Me.lblPenaltyIndicatorsHome.TabIndex = 3
        '
        'lblShotsOnGoalHome
        '
        Me.lblShotsOnGoalHome.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblShotsOnGoalHome.ForeColor = System.Drawing.Color.White
        Me.lblShotsOnGoalHome.Location = New System.Drawing.Point(140, 238)
        Me.lblShotsOnGoalHome.Name = "lblShotsOnGoalHome"
        Me.lblShotsOnGoalHome.Size = New System.Drawing.Size(90, 50)
        Me.lblShotsOnGoalHome.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lblShotsOnGoalHome.UseMnemonic = False
        Me.lblShotsOnGoalHome.TabIndex = 4
        '
        'lednShotsOnGoalHome
        '
        Me.lednShotsOnGoalHome.BackColor = System.Drawing.Color.Black
        Me.lednShotsOnGoalHome.FontSize = 50
        Me.lednShotsOnGoalHome.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lednShotsOnGoalHome.Location = New System.Drawing.Point(145, 293)
        Me.lednShotsOnGoalHome.MaxValue = CType(99, Long)
        Me.lednShotsOnGoalHome.Name = "lednShotsOnGoalHome"
        Me.lednShotsOnGoalHome.PaddingHoriz = 5
        Me.lednShotsOnGoalHome.PaddingVertical = 5
        Me.lednShotsOnGoalHome.Size = New System.Drawing.Size(80, 60)
        Me.lednShotsOnGoalHome.Spacing = 10
        Me.lednShotsOnGoalHome.TabStop = False
        Me.lednShotsOnGoalHome.TabIndex = 5
        '
        'lblPenaltyPlayerHome
        '
        Me.lblPenaltyPlayerHome.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!)
        Me.lblPenaltyPlayerHome.ForeColor = System.Drawing.Color.White
        Me.lblPenaltyPlayerHome.Location = New System.Drawing.Point(21, 357)
        Me.lblPenaltyPlayerHome.Name = "lblPenaltyPlayerHome"
        Me.lblPenaltyPlayerHome.Size = New System.Drawing.Size(68, 33)
        Me.lblPenaltyPlayerHome.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lblPenaltyPlayerHome.UseMnemonic = False
        Me.lblPenaltyPlayerHome.TabIndex = 6
        '
        'lblPenaltyTimeHome
        '
        Me.lblPenaltyTimeHome.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!)
        Me.lblPenaltyTimeHome.ForeColor = System.Drawing.Color.White
        Me.lblPenaltyTimeHome.Location = New System.Drawing.Point(94, 357)
        Me.lblPenaltyTimeHome.Name = "lblPenaltyTimeHome"
        Me.lblPenaltyTimeHome.Size = New System.Drawing.Size(134, 33)
        Me.lblPenaltyTimeHome.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lblPenaltyTimeHome.UseMnemonic = False
        Me.lblPenaltyTimeHome.TabIndex = 7
        '
        'lednPenaltyPlayerHome1
        '
        Me.lednPenaltyPlayerHome1.BackColor = System.Drawing.Color.Black
        Me.lednPenaltyPlayerHome1.FontSize = 45
        Me.lednPenaltyPlayerHome1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lednPenaltyPlayerHome1.Location = New System.Drawing.Point(23, 396)
        Me.lednPenaltyPlayerHome1.MaxValue = CType(99, Long)
        Me.lednPenaltyPlayerHome1.Name = "lednPenaltyPlayerHome1"
        Me.lednPenaltyPlayerHome1.PaddingHoriz = 4
        Me.lednPenaltyPlayerHome1.PaddingVertical = 4
        Me.lednPenaltyPlayerHome1.Size = New System.Drawing.Size(65, 53)
        Me.lednPenaltyPlayerHome1.Spacing = 7
        Me.lednPenaltyPlayerHome1.TabStop = False
        Me.lednPenaltyPlayerHome1.TabIndex = 8
        '
        'ledtPenaltyTimeHome1
        '
        Me.ledtPenaltyTimeHome1.BackColor = System.Drawing.Color.Black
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
        Me.ledtPenaltyTimeHome1.TabStop = False
        Me.ledtPenaltyTimeHome1.TextMode = GALRARIX.LED.LEDTime.TextModeEnum.Interpreted
        Me.ledtPenaltyTimeHome1.TabIndex = 9
        '
        'lednPenaltyPlayerHome2
        '
        Me.lednPenaltyPlayerHome2.BackColor = System.Drawing.Color.Black
        Me.lednPenaltyPlayerHome2.FontSize = 45
        Me.lednPenaltyPlayerHome2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lednPenaltyPlayerHome2.Location = New System.Drawing.Point(23, 456)
        Me.lednPenaltyPlayerHome2.MaxValue = CType(99, Long)
        Me.lednPenaltyPlayerHome2.Name = "lednPenaltyPlayerHome2"
        Me.lednPenaltyPlayerHome2.PaddingHoriz = 4
        Me.lednPenaltyPlayerHome2.PaddingVertical = 4
        Me.lednPenaltyPlayerHome2.Size = New System.Drawing.Size(65, 53)
        Me.lednPenaltyPlayerHome2.Spacing = 7
        Me.lednPenaltyPlayerHome2.TabStop = False
        Me.lednPenaltyPlayerHome2.TabIndex = 10
        '
        'ledtPenaltyTimeHome2
        '
        Me.ledtPenaltyTimeHome2.BackColor = System.Drawing.Color.Black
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
        Me.ledtPenaltyTimeHome2.TabStop = False
        Me.ledtPenaltyTimeHome2.TextMode = GALRARIX.LED.LEDTime.TextModeEnum.Interpreted
        Me.ledtPenaltyTimeHome2.TabIndex = 11
        '
        'lblGoalHome
        '
        Me.lblGoalHome.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.lblGoalHome.ForeColor = System.Drawing.Color.White
        Me.lblGoalHome.Location = New System.Drawing.Point(324, 179)
        Me.lblGoalHome.Name = "lblGoalHome"
        Me.lblGoalHome.Size = New System.Drawing.Size(96, 33)
        Me.lblGoalHome.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblGoalHome.UseMnemonic = False
        Me.lblGoalHome.TabIndex = 12
        '
        'lblTeamNameVisitor
        '
        Me.lblTeamNameVisitor.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!)
        Me.lblTeamNameVisitor.ForeColor = System.Drawing.Color.White
        Me.lblTeamNameVisitor.Location = New System.Drawing.Point(692, 28)
        Me.lblTeamNameVisitor.Name = "lblTeamNameVisitor"
        Me.lblTeamNameVisitor.Size = New System.Drawing.Size(230, 40)
        Me.lblTeamNameVisitor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblTeamNameVisitor.UseMnemonic = False
        Me.lblTeamNameVisitor.TabIndex = 13
        '
        'lednScoreVisitor
        '
        Me.lednScoreVisitor.BackColor = System.Drawing.Color.Black
        Me.lednScoreVisitor.FontSize = 55
        Me.lednScoreVisitor.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lednScoreVisitor.Location = New System.Drawing.Point(732, 74)
        Me.lednScoreVisitor.MaxValue = CType(199, Long)
        Me.lednScoreVisitor.Name = "lednScoreVisitor"
        Me.lednScoreVisitor.PaddingHoriz = 6
        Me.lednScoreVisitor.PaddingVertical = 6
        Me.lednScoreVisitor.Size = New System.Drawing.Size(150, 96)
        Me.lednScoreVisitor.Spacing = 12
        Me.lednScoreVisitor.TabStop = False
        Me.lednScoreVisitor.TabIndex = 14
        '
        'picTeamLogoVisitor
        '
        Me.picTeamLogoVisitor.Location = New System.Drawing.Point(868, 283)
        Me.picTeamLogoVisitor.Name = "picTeamLogoVisitor"
        Me.picTeamLogoVisitor.Size = New System.Drawing.Size(60, 71)
        Me.picTeamLogoVisitor.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picTeamLogoVisitor.TabStop = False
        Me.picTeamLogoVisitor.TabIndex = 15
        '
        'lblPenaltyIndicatorsVisitor
        '
        Me.lblPenaltyIndicatorsVisitor.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.lblPenaltyIndicatorsVisitor.ForeColor = System.Drawing.Color.White
        Me.lblPenaltyIndicatorsVisitor.Location = New System.Drawing.Point(708, 200)
        Me.lblPenaltyIndicatorsVisitor.Name = "lblPenaltyIndicatorsVisitor"
        Me.lblPenaltyIndicatorsVisitor.Size = New System.Drawing.Size(125, 33)
        Me.lblPenaltyIndicatorsVisitor.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblPenaltyIndicatorsVisitor.UseMnemonic = False
        Me.lblPenaltyIndicatorsVisitor.TabIndex = 16
        '
        'lblShotsOnGoalVisitor
        '
        Me.lblShotsOnGoalVisitor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblShotsOnGoalVisitor.ForeColor = System.Drawing.Color.White
        Me.lblShotsOnGoalVisitor.Location = New System.Drawing.Point(722, 238)
        Me.lblShotsOnGoalVisitor.Name = "lblShotsOnGoalVisitor"
        Me.lblShotsOnGoalVisitor.Size = New System.Drawing.Size(90, 50)
        Me.lblShotsOnGoalVisitor.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lblShotsOnGoalVisitor.UseMnemonic = False
        Me.lblShotsOnGoalVisitor.TabIndex = 17
        '
        'lednShotsOnGoalVisitor
        '
        Me.lednShotsOnGoalVisitor.BackColor = System.Drawing.Color.Black
        Me.lednShotsOnGoalVisitor.FontSize = 50
        Me.lednShotsOnGoalVisitor.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lednShotsOnGoalVisitor.Location = New System.Drawing.Point(727, 293)
        Me.lednShotsOnGoalVisitor.MaxValue = CType(99, Long)
        Me.lednShotsOnGoalVisitor.Name = "lednShotsOnGoalVisitor"
        Me.lednShotsOnGoalVisitor.PaddingHoriz = 5
        Me.lednShotsOnGoalVisitor.PaddingVertical = 5
        Me.lednShotsOnGoalVisitor.Size = New System.Drawing.Size(80, 60)
        Me.lednShotsOnGoalVisitor.Spacing = 10
        Me.lednShotsOnGoalVisitor.TabStop = False
        Me.lednShotsOnGoalVisitor.TabIndex = 18
        '
        'lblPenaltyPlayerVisitor
        '
        Me.lblPenaltyPlayerVisitor.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!)
        Me.lblPenaltyPlayerVisitor.ForeColor = System.Drawing.Color.White
        Me.lblPenaltyPlayerVisitor.Location = New System.Drawing.Point(863, 357)
        Me.lblPenaltyPlayerVisitor.Name = "lblPenaltyPlayerVisitor"
        Me.lblPenaltyPlayerVisitor.Size = New System.Drawing.Size(68, 33)
        Me.lblPenaltyPlayerVisitor.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lblPenaltyPlayerVisitor.UseMnemonic = False
        Me.lblPenaltyPlayerVisitor.TabIndex = 19
        '
        'lblPenaltyTimeVisitor
        '
        Me.lblPenaltyTimeVisitor.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!)
        Me.lblPenaltyTimeVisitor.ForeColor = System.Drawing.Color.White
        Me.lblPenaltyTimeVisitor.Location = New System.Drawing.Point(724, 357)
        Me.lblPenaltyTimeVisitor.Name = "lblPenaltyTimeVisitor"
        Me.lblPenaltyTimeVisitor.Size = New System.Drawing.Size(134, 33)
        Me.lblPenaltyTimeVisitor.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.lblPenaltyTimeVisitor.UseMnemonic = False
        Me.lblPenaltyTimeVisitor.TabIndex = 20
        '
        'lednPenaltyPlayerVisitor1
        '
        Me.lednPenaltyPlayerVisitor1.BackColor = System.Drawing.Color.Black
        Me.lednPenaltyPlayerVisitor1.FontSize = 45
        Me.lednPenaltyPlayerVisitor1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lednPenaltyPlayerVisitor1.Location = New System.Drawing.Point(864, 396)
        Me.lednPenaltyPlayerVisitor1.MaxValue = CType(99, Long)
        Me.lednPenaltyPlayerVisitor1.Name = "lednPenaltyPlayerVisitor1"
        Me.lednPenaltyPlayerVisitor1.PaddingHoriz = 4
        Me.lednPenaltyPlayerVisitor1.PaddingVertical = 4
        Me.lednPenaltyPlayerVisitor1.Size = New System.Drawing.Size(65, 53)
        Me.lednPenaltyPlayerVisitor1.Spacing = 7
        Me.lednPenaltyPlayerVisitor1.TabStop = False
        Me.lednPenaltyPlayerVisitor1.TabIndex = 21
        '
        'ledtPenaltyTimeVisitor1
        '
        Me.ledtPenaltyTimeVisitor1.BackColor = System.Drawing.Color.Black
        Me.ledtPenaltyTimeVisitor1.FontSize = 45
        Me.ledtPenaltyTimeVisitor1.ForeColor = System.Drawing.Color.Red
        Me.ledtPenaltyTimeVisitor1.Location = New System.Drawing.Point(727, 396)
        Me.ledtPenaltyTimeVisitor1.Name = "ledtPenaltyTimeVisitor1"
        Me.ledtPenaltyTimeVisitor1.PaddingHoriz = 4
        Me.ledtPenaltyTimeVisitor1.PaddingSeparator = 10
        Me.ledtPenaltyTimeVisitor1.PaddingVertical = 4
        Me.ledtPenaltyTimeVisitor1.Parts = New Long(1) {19, 99}
        Me.ledtPenaltyTimeVisitor1.SeparatorColor = System.Drawing.Color.White
        Me.ledtPenaltyTimeVisitor1.ShowSeparators = True
        Me.ledtPenaltyTimeVisitor1.Size = New System.Drawing.Size(127, 53)
        Me.ledtPenaltyTimeVisitor1.Spacing = 7
        Me.ledtPenaltyTimeVisitor1.TabStop = False
        Me.ledtPenaltyTimeVisitor1.TextMode = GALRARIX.LED.LEDTime.TextModeEnum.Interpreted
        Me.ledtPenaltyTimeVisitor1.TabIndex = 22
        '
        'lednPenaltyPlayerVisitor2
        '
        Me.lednPenaltyPlayerVisitor2.BackColor = System.Drawing.Color.Black
        Me.lednPenaltyPlayerVisitor2.FontSize = 45
        Me.lednPenaltyPlayerVisitor2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lednPenaltyPlayerVisitor2.Location = New System.Drawing.Point(864, 456)
        Me.lednPenaltyPlayerVisitor2.MaxValue = CType(99, Long)
        Me.lednPenaltyPlayerVisitor2.Name = "lednPenaltyPlayerVisitor2"
        Me.lednPenaltyPlayerVisitor2.PaddingHoriz = 4
        Me.lednPenaltyPlayerVisitor2.PaddingVertical = 4
        Me.lednPenaltyPlayerVisitor2.Size = New System.Drawing.Size(65, 53)
        Me.lednPenaltyPlayerVisitor2.Spacing = 7
        Me.lednPenaltyPlayerVisitor2.TabStop = False
        Me.lednPenaltyPlayerVisitor2.TabIndex = 23
        '
        'ledtPenaltyTimeVisitor2
        '
        Me.ledtPenaltyTimeVisitor2.BackColor = System.Drawing.Color.Black
        Me.ledtPenaltyTimeVisitor2.FontSize = 45
        Me.ledtPenaltyTimeVisitor2.ForeColor = System.Drawing.Color.Red
        Me.ledtPenaltyTimeVisitor2.Location = New System.Drawing.Point(727, 456)
        Me.ledtPenaltyTimeVisitor2.Name = "ledtPenaltyTimeVisitor2"
        Me.ledtPenaltyTimeVisitor2.PaddingHoriz = 4
        Me.ledtPenaltyTimeVisitor2.PaddingSeparator = 10
        Me.ledtPenaltyTimeVisitor2.PaddingVertical = 4
        Me.ledtPenaltyTimeVisitor2.Parts = New Long(1) {19, 99}
        Me.ledtPenaltyTimeVisitor2.SeparatorColor = System.Drawing.Color.White
        Me.ledtPenaltyTimeVisitor2.ShowSeparators = True
        Me.ledtPenaltyTimeVisitor2.Size = New System.Drawing.Size(127, 53)
        Me.ledtPenaltyTimeVisitor2.Spacing = 7
        Me.ledtPenaltyTimeVisitor2.TabStop = False
        Me.ledtPenaltyTimeVisitor2.TextMode = GALRARIX.LED.LEDTime.TextModeEnum.Interpreted
        Me.ledtPenaltyTimeVisitor2.TabIndex = 24
        '
        'lblGoalVisitor
        '
        Me.lblGoalVisitor.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.lblGoalVisitor.ForeColor = System.Drawing.Color.White
        Me.lblGoalVisitor.Location = New System.Drawing.Point(532, 179)
        Me.lblGoalVisitor.Name = "lblGoalVisitor"
        Me.lblGoalVisitor.Size = New System.Drawing.Size(96, 33)
        Me.lblGoalVisitor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblGoalVisitor.UseMnemonic = False
        Me.lblGoalVisitor.TabIndex = 25
        '
        'ledtPeriodTime
        '
        Me.ledtPeriodTime.BackColor = System.Drawing.Color.Black
        Me.ledtPeriodTime.FontSize = 75
        Me.ledtPeriodTime.ForeColor = System.Drawing.Color.Red
        Me.ledtPeriodTime.Location = New System.Drawing.Point(310, 26)
        Me.ledtPeriodTime.Name = "ledtPeriodTime"
        Me.ledtPeriodTime.PaddingHoriz = 8
        Me.ledtPeriodTime.PaddingSeparator = 10
        Me.ledtPeriodTime.PaddingVertical = 8
        Me.ledtPeriodTime.Parts = New Long(1) {99, 99}
        Me.ledtPeriodTime.SeparatorColor = System.Drawing.Color.White
        Me.ledtPeriodTime.ShowSeparators = True
        Me.ledtPeriodTime.Size = New System.Drawing.Size(332, 108)
        Me.ledtPeriodTime.Spacing = 18
        Me.ledtPeriodTime.TabStop = False
        Me.ledtPeriodTime.TextMode = GALRARIX.LED.LEDTime.TextModeEnum.Interpreted
        Me.ledtPeriodTime.TabIndex = 26
        '
        'lblTimeout
        '
        Me.lblTimeout.AutoSize = True
        Me.lblTimeout.BackColor = System.Drawing.Color.Black
        Me.lblTimeout.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!)
        Me.lblTimeout.ForeColor = System.Drawing.Color.Red
        Me.lblTimeout.Location = New System.Drawing.Point(455, 136)
        Me.lblTimeout.Name = "lblTimeout"
        Me.lblTimeout.Size = New System.Drawing.Size(41, 25)
        Me.lblTimeout.Text = "TO"
        Me.lblTimeout.Visible = False
        Me.lblTimeout.TabIndex = 27
        '
        'lednPeriod
        '
        Me.lednPeriod.BackColor = System.Drawing.Color.Black
        Me.lednPeriod.FontSize = 55
        Me.lednPeriod.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lednPeriod.Location = New System.Drawing.Point(446, 250)
        Me.lednPeriod.MaxValue = CType(9, Long)
        Me.lednPeriod.Name = "lednPeriod"
        Me.lednPeriod.PaddingHoriz = 5
        Me.lednPeriod.PaddingVertical = 5
        Me.lednPeriod.Size = New System.Drawing.Size(60, 90)
        Me.lednPeriod.Spacing = 10
        Me.lednPeriod.TabStop = False
        Me.lednPeriod.TabIndex = 28
        '
        'lblPeriod
        '
        Me.lblPeriod.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.lblPeriod.ForeColor = System.Drawing.Color.White
        Me.lblPeriod.Location = New System.Drawing.Point(408, 345)
        Me.lblPeriod.Name = "lblPeriod"
        Me.lblPeriod.Size = New System.Drawing.Size(136, 28)
        Me.lblPeriod.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblPeriod.UseMnemonic = False
        Me.lblPeriod.TabIndex = 29
        '
        'picScoreboardLogo
        '
        Me.picScoreboardLogo.Location = New System.Drawing.Point(376, 380)
        Me.picScoreboardLogo.Name = "picScoreboardLogo"
        Me.picScoreboardLogo.Size = New System.Drawing.Size(200, 112)
        Me.picScoreboardLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picScoreboardLogo.TabStop = False
        Me.picScoreboardLogo.TabIndex = 30
        '
        'btnOptions
        '
        Me.btnOptions.Location = New System.Drawing.Point(438, 496)
        Me.btnOptions.Name = "btnOptions"
        Me.btnOptions.Size = New System.Drawing.Size(76, 24)
        Me.btnOptions.TabStop = False
        Me.btnOptions.Text = "Options"
        Me.btnOptions.UseVisualStyleBackColor = True
        Me.btnOptions.TabIndex = 31
        '
        'MyHighlight
        '
        Me.MyHighlight.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.MyHighlight.Location = New System.Drawing.Point(0, 0)
        Me.MyHighlight.Name = "MyHighlight"
        Me.MyHighlight.Size = New System.Drawing.Size(20, 22)
        Me.MyHighlight.TabStop = False
        Me.MyHighlight.Thickness = CType(3, Long)
        Me.MyHighlight.ThicknessProportion = 1.0!
        Me.MyHighlight.TabIndex = 32
        '
        'shpPenaltyIndicatorHome2
        '
        Me.shpPenaltyIndicatorHome2.FillColor = System.Drawing.Color.Black
        Me.shpPenaltyIndicatorHome2.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpPenaltyIndicatorHome2.Location = New System.Drawing.Point(58, 205)
        Me.shpPenaltyIndicatorHome2.Name = "shpPenaltyIndicatorHome2"
        Me.shpPenaltyIndicatorHome2.Size = New System.Drawing.Size(20, 20)
        '
        'shpPenaltyIndicatorHome1
        '
        Me.shpPenaltyIndicatorHome1.FillColor = System.Drawing.Color.Black
        Me.shpPenaltyIndicatorHome1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpPenaltyIndicatorHome1.Location = New System.Drawing.Point(87, 205)
        Me.shpPenaltyIndicatorHome1.Name = "shpPenaltyIndicatorHome1"
        Me.shpPenaltyIndicatorHome1.Size = New System.Drawing.Size(20, 20)
        '
        'shpGoalHome
        '
        Me.shpGoalHome.FillColor = System.Drawing.Color.Black
        Me.shpGoalHome.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpGoalHome.Location = New System.Drawing.Point(261, 185)
        Me.shpGoalHome.Name = "shpGoalHome"
        Me.shpGoalHome.Size = New System.Drawing.Size(50, 25)
        '
        'shpPenaltyIndicatorVisitor2
        '
        Me.shpPenaltyIndicatorVisitor2.FillColor = System.Drawing.Color.Black
        Me.shpPenaltyIndicatorVisitor2.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpPenaltyIndicatorVisitor2.Location = New System.Drawing.Point(872, 205)
        Me.shpPenaltyIndicatorVisitor2.Name = "shpPenaltyIndicatorVisitor2"
        Me.shpPenaltyIndicatorVisitor2.Size = New System.Drawing.Size(20, 20)
        '
        'shpPenaltyIndicatorVisitor1
        '
        Me.shpPenaltyIndicatorVisitor1.FillColor = System.Drawing.Color.Black
        Me.shpPenaltyIndicatorVisitor1.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpPenaltyIndicatorVisitor1.Location = New System.Drawing.Point(843, 205)
        Me.shpPenaltyIndicatorVisitor1.Name = "shpPenaltyIndicatorVisitor1"
        Me.shpPenaltyIndicatorVisitor1.Size = New System.Drawing.Size(20, 20)
        '
        'shpGoalVisitor
        '
        Me.shpGoalVisitor.FillColor = System.Drawing.Color.Black
        Me.shpGoalVisitor.FillStyle = Microsoft.VisualBasic.PowerPacks.FillStyle.Solid
        Me.shpGoalVisitor.Location = New System.Drawing.Point(640, 185)
        Me.shpGoalVisitor.Name = "shpGoalVisitor"
        Me.shpGoalVisitor.Size = New System.Drawing.Size(50, 25)
        '
        'shpInner
        '
        Me.shpInner.BorderColor = System.Drawing.Color.White
        Me.shpInner.BorderWidth = 7
        Me.shpInner.CornerRadius = 15
        Me.shpInner.Location = New System.Drawing.Point(290, 14)
        Me.shpInner.Name = "shpInner"
        Me.shpInner.Size = New System.Drawing.Size(372, 152)
        '
        'shpOuter
        '
        Me.shpOuter.BorderColor = System.Drawing.Color.White
        Me.shpOuter.BorderWidth = 7
        Me.shpOuter.Location = New System.Drawing.Point(14, 13)
        Me.shpOuter.Name = "shpOuter"
        Me.shpOuter.Size = New System.Drawing.Size(922, 505)
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.shpPenaltyIndicatorHome2, Me.shpPenaltyIndicatorHome1, Me.shpGoalHome, Me.shpPenaltyIndicatorVisitor2, Me.shpPenaltyIndicatorVisitor1, Me.shpGoalVisitor, Me.shpInner, Me.shpOuter})
        Me.ShapeContainer1.Size = New System.Drawing.Size(952, 532)
        Me.ShapeContainer1.TabIndex = 33
        Me.ShapeContainer1.TabStop = False
        '
        'tmrClock
        '
        Me.tmrClock.Interval = 100
        '
        'frmScoreboard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(952, 532)
        Me.Controls.Add(Me.lblTeamNameHome)
        Me.Controls.Add(Me.lednScoreHome)
        Me.Controls.Add(Me.picTeamLogoHome)
        Me.Controls.Add(Me.lblPenaltyIndicatorsHome)
        Me.Controls.Add(Me.lblShotsOnGoalHome)
        Me.Controls.Add(Me.lednShotsOnGoalHome)
        Me.Controls.Add(Me.lblPenaltyPlayerHome)
        Me.Controls.Add(Me.lblPenaltyTimeHome)
        Me.Controls.Add(Me.lednPenaltyPlayerHome1)
        Me.Controls.Add(Me.ledtPenaltyTimeHome1)
        Me.Controls.Add(Me.lednPenaltyPlayerHome2)
        Me.Controls.Add(Me.ledtPenaltyTimeHome2)
        Me.Controls.Add(Me.lblGoalHome)
        Me.Controls.Add(Me.lblTeamNameVisitor)
        Me.Controls.Add(Me.lednScoreVisitor)
        Me.Controls.Add(Me.picTeamLogoVisitor)
        Me.Controls.Add(Me.lblPenaltyIndicatorsVisitor)
        Me.Controls.Add(Me.lblShotsOnGoalVisitor)
        Me.Controls.Add(Me.lednShotsOnGoalVisitor)
        Me.Controls.Add(Me.lblPenaltyPlayerVisitor)
        Me.Controls.Add(Me.lblPenaltyTimeVisitor)
        Me.Controls.Add(Me.lednPenaltyPlayerVisitor1)
        Me.Controls.Add(Me.ledtPenaltyTimeVisitor1)
        Me.Controls.Add(Me.lednPenaltyPlayerVisitor2)
        Me.Controls.Add(Me.ledtPenaltyTimeVisitor2)
        Me.Controls.Add(Me.lblGoalVisitor)
        Me.Controls.Add(Me.ledtPeriodTime)
        Me.Controls.Add(Me.lblTimeout)
        Me.Controls.Add(Me.lednPeriod)
        Me.Controls.Add(Me.lblPeriod)
        Me.Controls.Add(Me.picScoreboardLogo)
        Me.Controls.Add(Me.btnOptions)
        Me.Controls.Add(Me.MyHighlight)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "frmScoreboard"
        Me.Text = "Hockey Scoreboard Pro"
        CType(Me.picTeamLogoHome, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTeamLogoVisitor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picScoreboardLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblTeamNameHome As System.Windows.Forms.Label
    Friend WithEvents lednScoreHome As GALRARIX.LED.LEDNumber
    Friend WithEvents picTeamLogoHome As System.Windows.Forms.PictureBox
    Friend WithEvents lblPenaltyIndicatorsHome As System.Windows.Forms.Label
    Friend WithEvents lblShotsOnGoalHome As System.Windows.Forms.Label
    Friend WithEvents lednShotsOnGoalHome As GALRARIX.LED.LEDNumber
    Friend WithEvents lblPenaltyPlayerHome As System.Windows.Forms.Label
    Friend WithEvents lblPenaltyTimeHome As System.Windows.Forms.Label
    Friend WithEvents lednPenaltyPlayerHome1 As GALRARIX.LED.LEDNumber
    Friend WithEvents ledtPenaltyTimeHome1 As GALRARIX.LED.LEDTime
    Friend WithEvents lednPenaltyPlayerHome2 As GALRARIX.LED.LEDNumber
    Friend WithEvents ledtPenaltyTimeHome2 As GALRARIX.LED.LEDTime
    Friend WithEvents lblGoalHome As System.Windows.Forms.Label
    Friend WithEvents lblTeamNameVisitor As System.Windows.Forms.Label
    Friend WithEvents lednScoreVisitor As GALRARIX.LED.LEDNumber
    Friend WithEvents picTeamLogoVisitor As System.Windows.Forms.PictureBox
    Friend WithEvents lblPenaltyIndicatorsVisitor As System.Windows.Forms.Label
    Friend WithEvents lblShotsOnGoalVisitor As System.Windows.Forms.Label
    Friend WithEvents lednShotsOnGoalVisitor As GALRARIX.LED.LEDNumber
    Friend WithEvents lblPenaltyPlayerVisitor As System.Windows.Forms.Label
    Friend WithEvents lblPenaltyTimeVisitor As System.Windows.Forms.Label
    Friend WithEvents lednPenaltyPlayerVisitor1 As GALRARIX.LED.LEDNumber
    Friend WithEvents ledtPenaltyTimeVisitor1 As GALRARIX.LED.LEDTime
    Friend WithEvents lednPenaltyPlayerVisitor2 As GALRARIX.LED.LEDNumber
    Friend WithEvents ledtPenaltyTimeVisitor2 As GALRARIX.LED.LEDTime
    Friend WithEvents lblGoalVisitor As System.Windows.Forms.Label
    Friend WithEvents ledtPeriodTime As GALRARIX.LED.LEDTime
    Friend WithEvents lblTimeout As System.Windows.Forms.Label
    Friend WithEvents lednPeriod As GALRARIX.LED.LEDNumber
    Friend WithEvents lblPeriod As System.Windows.Forms.Label
    Friend WithEvents picScoreboardLogo As System.Windows.Forms.PictureBox
    Friend WithEvents btnOptions As System.Windows.Forms.Button
    Friend WithEvents MyHighlight As GALRARIX.Common.Highlight
    Friend WithEvents shpPenaltyIndicatorHome2 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpPenaltyIndicatorHome1 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpGoalHome As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpPenaltyIndicatorVisitor2 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpPenaltyIndicatorVisitor1 As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpGoalVisitor As Microsoft.VisualBasic.PowerPacks.OvalShape
    Friend WithEvents shpInner As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents shpOuter As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents tmrClock As System.Windows.Forms.Timer

End Class
