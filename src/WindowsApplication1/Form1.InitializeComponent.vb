Namespace WindowsApplication1
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "INITIALIZE COMPONENT"

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()

        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Giocatore1 = New System.Windows.Forms.Label
        Me.CMDNuovaMano = New System.Windows.Forms.Button
        Me.Giocatore2 = New System.Windows.Forms.Label
        Me.Giocatore3 = New System.Windows.Forms.Label
        Me.Giocatore4 = New System.Windows.Forms.Label
        Me.Giocatore5 = New System.Windows.Forms.Label
        Me.Giocatore6 = New System.Windows.Forms.Label
        Me.LBLMazziere = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.LBLNomeGiocatore0 = New System.Windows.Forms.Label
        Me.LBLNomeGiocatore1 = New System.Windows.Forms.Label
        Me.LBLNomeGiocatore2 = New System.Windows.Forms.Label
        Me.LBLNomeGiocatore3 = New System.Windows.Forms.Label
        Me.LBLNomeGiocatore4 = New System.Windows.Forms.Label
        Me.LBLNomeGiocatore5 = New System.Windows.Forms.Label
        Me.LBLNomeGiocatore6 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.SoldiG0 = New System.Windows.Forms.Label
        Me.SoldiG1 = New System.Windows.Forms.Label
        Me.SoldiG2 = New System.Windows.Forms.Label
        Me.SoldiG4 = New System.Windows.Forms.Label
        Me.SoldiG5 = New System.Windows.Forms.Label
        Me.SoldiG6 = New System.Windows.Forms.Label
        Me.SoldiG3 = New System.Windows.Forms.Label
        Me.LBLSoldiG0 = New System.Windows.Forms.Label
        Me.LBLSoldiG1 = New System.Windows.Forms.Label
        Me.LBLSoldiG2 = New System.Windows.Forms.Label
        Me.LBLSoldiG3 = New System.Windows.Forms.Label
        Me.LBLSoldiG4 = New System.Windows.Forms.Label
        Me.LBLSoldiG5 = New System.Windows.Forms.Label
        Me.LBLSoldiG6 = New System.Windows.Forms.Label
        Me.PICKF = New System.Windows.Forms.PictureBox
        Me.PICKP = New System.Windows.Forms.PictureBox
        Me.PICKQ = New System.Windows.Forms.PictureBox
        Me.PICKC = New System.Windows.Forms.PictureBox
        Me.PICQF = New System.Windows.Forms.PictureBox
        Me.PICQP = New System.Windows.Forms.PictureBox
        Me.PICQQ = New System.Windows.Forms.PictureBox
        Me.PICQC = New System.Windows.Forms.PictureBox
        Me.PICJF = New System.Windows.Forms.PictureBox
        Me.PICJP = New System.Windows.Forms.PictureBox
        Me.PICJQ = New System.Windows.Forms.PictureBox
        Me.PICJC = New System.Windows.Forms.PictureBox
        Me.PICDF = New System.Windows.Forms.PictureBox
        Me.PICDP = New System.Windows.Forms.PictureBox
        Me.PICDQ = New System.Windows.Forms.PictureBox
        Me.PICDC = New System.Windows.Forms.PictureBox
        Me.PIC9F = New System.Windows.Forms.PictureBox
        Me.PIC9P = New System.Windows.Forms.PictureBox
        Me.PIC9Q = New System.Windows.Forms.PictureBox
        Me.PIC9C = New System.Windows.Forms.PictureBox
        Me.PIC8F = New System.Windows.Forms.PictureBox
        Me.PIC8P = New System.Windows.Forms.PictureBox
        Me.PIC8Q = New System.Windows.Forms.PictureBox
        Me.PIC8C = New System.Windows.Forms.PictureBox
        Me.PIC7F = New System.Windows.Forms.PictureBox
        Me.PIC7P = New System.Windows.Forms.PictureBox
        Me.PIC7Q = New System.Windows.Forms.PictureBox
        Me.PIC7C = New System.Windows.Forms.PictureBox
        Me.PIC6F = New System.Windows.Forms.PictureBox
        Me.PIC6P = New System.Windows.Forms.PictureBox
        Me.PIC6Q = New System.Windows.Forms.PictureBox
        Me.PIC6C = New System.Windows.Forms.PictureBox
        Me.PIC5F = New System.Windows.Forms.PictureBox
        Me.PIC5P = New System.Windows.Forms.PictureBox
        Me.PIC5Q = New System.Windows.Forms.PictureBox
        Me.PIC5C = New System.Windows.Forms.PictureBox
        Me.PIC4F = New System.Windows.Forms.PictureBox
        Me.PIC4P = New System.Windows.Forms.PictureBox
        Me.PIC4Q = New System.Windows.Forms.PictureBox
        Me.PIC4C = New System.Windows.Forms.PictureBox
        Me.PIC3F = New System.Windows.Forms.PictureBox
        Me.PIC3P = New System.Windows.Forms.PictureBox
        Me.PIC3Q = New System.Windows.Forms.PictureBox
        Me.PIC3C = New System.Windows.Forms.PictureBox
        Me.PIC2F = New System.Windows.Forms.PictureBox
        Me.PIC2P = New System.Windows.Forms.PictureBox
        Me.PIC2Q = New System.Windows.Forms.PictureBox
        Me.PIC2C = New System.Windows.Forms.PictureBox
        Me.PICAF = New System.Windows.Forms.PictureBox
        Me.PICAP = New System.Windows.Forms.PictureBox
        Me.PICAQ = New System.Windows.Forms.PictureBox
        Me.PICAC = New System.Windows.Forms.PictureBox
        Me.PICTav2 = New System.Windows.Forms.PictureBox
        Me.PICTav1 = New System.Windows.Forms.PictureBox
        Me.PICTav0 = New System.Windows.Forms.PictureBox
        Me.Carta0G2 = New System.Windows.Forms.PictureBox
        Me.Carta0G1 = New System.Windows.Forms.PictureBox
        Me.Carta6G2 = New System.Windows.Forms.PictureBox
        Me.Carta6G1 = New System.Windows.Forms.PictureBox
        Me.Carta5G2 = New System.Windows.Forms.PictureBox
        Me.Carta5G1 = New System.Windows.Forms.PictureBox
        Me.Carta4G2 = New System.Windows.Forms.PictureBox
        Me.Carta4G1 = New System.Windows.Forms.PictureBox
        Me.Carta3G2 = New System.Windows.Forms.PictureBox
        Me.Carta3G1 = New System.Windows.Forms.PictureBox
        Me.Carta2G2 = New System.Windows.Forms.PictureBox
        Me.Carta1G2 = New System.Windows.Forms.PictureBox
        Me.Carta2G1 = New System.Windows.Forms.PictureBox
        Me.Carta1G1 = New System.Windows.Forms.PictureBox
        Me.PICTav3 = New System.Windows.Forms.PictureBox
        Me.PICTav4 = New System.Windows.Forms.PictureBox
        Me.LBLSPiatto = New System.Windows.Forms.Label
        Me.LBLPiatto = New System.Windows.Forms.Label
        Me.CmdVedo = New System.Windows.Forms.Button
        Me.CMDGioco = New System.Windows.Forms.Button
        Me.CMDLascia = New System.Windows.Forms.Button
        Me.TXTPuntata = New System.Windows.Forms.TextBox
        Me.PICMazziere = New System.Windows.Forms.PictureBox
        Me.TimerPrimeDueCarte = New System.Windows.Forms.Timer(Me.components)
        Me.LBLDecisioneGiocatore = New System.Windows.Forms.Label
        Me.TimerCartaSingola = New System.Windows.Forms.Timer(Me.components)
        Me.CMDAumentaPuntata = New System.Windows.Forms.Button
        Me.CMDDiminuisciPuntata = New System.Windows.Forms.Button
        Me.LBLPuntata = New System.Windows.Forms.Label
        Me.TimerRilancio = New System.Windows.Forms.Timer(Me.components)
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Giocatore0 = New System.Windows.Forms.Label
        Me.PICRetro = New System.Windows.Forms.PictureBox
        Me.PICRetroA = New System.Windows.Forms.PictureBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.LBLScrittaMazz = New System.Windows.Forms.Label
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.Carte1 = New System.Windows.Forms.Label
        Me.Carte2 = New System.Windows.Forms.Label
        Me.Carte3 = New System.Windows.Forms.Label
        Me.Carte4 = New System.Windows.Forms.Label
        Me.Carte5 = New System.Windows.Forms.Label
        Me.Carte6 = New System.Windows.Forms.Label
        Me.PANSfondo = New System.Windows.Forms.Panel
        Me.CMDNGiocatori6 = New System.Windows.Forms.Button
        Me.CMDNGiocatori5 = New System.Windows.Forms.Button
        Me.CMDNGiocatori4 = New System.Windows.Forms.Button
        Me.CMDNGiocatori3 = New System.Windows.Forms.Button
        Me.CMDNGiocatori2 = New System.Windows.Forms.Button
        Me.CMDNGiocatori1 = New System.Windows.Forms.Button
        Me.IMGSfondo = New System.Windows.Forms.PictureBox
        Me.LBLCrediti = New System.Windows.Forms.Label
        Me.LBLCrediti2 = New System.Windows.Forms.Label
        CType(Me.PICKF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PICKP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PICKQ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PICKC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PICQF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PICQP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PICQQ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PICQC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PICJF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PICJP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PICJQ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PICJC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PICDF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PICDP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PICDQ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PICDC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC9F, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC9P, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC9Q, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC9C, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC8F, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC8P, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC8Q, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC8C, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC7F, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC7P, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC7Q, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC7C, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC6F, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC6P, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC6Q, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC6C, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC5F, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC5P, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC5Q, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC5C, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC4F, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC4P, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC4Q, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC4C, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC3F, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC3P, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC3Q, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC3C, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC2F, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC2P, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC2Q, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PIC2C, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PICAF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PICAP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PICAQ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PICAC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PICTav2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PICTav1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PICTav0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Carta0G2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Carta0G1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Carta6G2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Carta6G1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Carta5G2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Carta5G1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Carta4G2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Carta4G1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Carta3G2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Carta3G1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Carta2G2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Carta1G2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Carta2G1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Carta1G1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PICTav3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PICTav4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PICMazziere, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PICRetro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PICRetroA, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PANSfondo.SuspendLayout()
        CType(Me.IMGSfondo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Giocatore1
        '
        Me.Giocatore1.AutoSize = True
        Me.Giocatore1.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Giocatore1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Giocatore1.Location = New System.Drawing.Point(12, 426)
        Me.Giocatore1.Name = "Giocatore1"
        Me.Giocatore1.Size = New System.Drawing.Size(30, 20)
        Me.Giocatore1.TabIndex = 1
        Me.Giocatore1.Text = "G1"
        Me.Giocatore1.Visible = False
        '
        'CMDNuovaMano
        '
        Me.CMDNuovaMano.BackColor = System.Drawing.Color.Silver
        Me.CMDNuovaMano.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMDNuovaMano.ForeColor = System.Drawing.Color.Black
        Me.CMDNuovaMano.Location = New System.Drawing.Point(538, 391)
        Me.CMDNuovaMano.Name = "CMDNuovaMano"
        Me.CMDNuovaMano.Size = New System.Drawing.Size(91, 43)
        Me.CMDNuovaMano.TabIndex = 2
        Me.CMDNuovaMano.Text = "Distribuisci carte"
        Me.CMDNuovaMano.UseVisualStyleBackColor = False
        '
        'Giocatore2
        '
        Me.Giocatore2.AutoSize = True
        Me.Giocatore2.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Giocatore2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Giocatore2.Location = New System.Drawing.Point(12, 371)
        Me.Giocatore2.Name = "Giocatore2"
        Me.Giocatore2.Size = New System.Drawing.Size(30, 20)
        Me.Giocatore2.TabIndex = 3
        Me.Giocatore2.Text = "G2"
        Me.Giocatore2.Visible = False
        '
        'Giocatore3
        '
        Me.Giocatore3.AutoSize = True
        Me.Giocatore3.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Giocatore3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Giocatore3.Location = New System.Drawing.Point(12, 312)
        Me.Giocatore3.Name = "Giocatore3"
        Me.Giocatore3.Size = New System.Drawing.Size(30, 20)
        Me.Giocatore3.TabIndex = 4
        Me.Giocatore3.Text = "G3"
        Me.Giocatore3.Visible = False
        '
        'Giocatore4
        '
        Me.Giocatore4.AutoSize = True
        Me.Giocatore4.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Giocatore4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Giocatore4.Location = New System.Drawing.Point(12, 250)
        Me.Giocatore4.Name = "Giocatore4"
        Me.Giocatore4.Size = New System.Drawing.Size(30, 20)
        Me.Giocatore4.TabIndex = 5
        Me.Giocatore4.Text = "G4"
        Me.Giocatore4.Visible = False
        '
        'Giocatore5
        '
        Me.Giocatore5.AutoSize = True
        Me.Giocatore5.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Giocatore5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Giocatore5.Location = New System.Drawing.Point(17, 172)
        Me.Giocatore5.Name = "Giocatore5"
        Me.Giocatore5.Size = New System.Drawing.Size(30, 20)
        Me.Giocatore5.TabIndex = 7
        Me.Giocatore5.Text = "G5"
        Me.Giocatore5.Visible = False
        '
        'Giocatore6
        '
        Me.Giocatore6.AutoSize = True
        Me.Giocatore6.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Giocatore6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Giocatore6.Location = New System.Drawing.Point(17, 104)
        Me.Giocatore6.Name = "Giocatore6"
        Me.Giocatore6.Size = New System.Drawing.Size(30, 20)
        Me.Giocatore6.TabIndex = 8
        Me.Giocatore6.Text = "G6"
        Me.Giocatore6.Visible = False
        '
        'LBLMazziere
        '
        Me.LBLMazziere.AutoSize = True
        Me.LBLMazziere.Location = New System.Drawing.Point(74, 9)
        Me.LBLMazziere.Name = "LBLMazziere"
        Me.LBLMazziere.Size = New System.Drawing.Size(39, 13)
        Me.LBLMazziere.TabIndex = 24
        Me.LBLMazziere.Text = "Label2"
        Me.LBLMazziere.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 13)
        Me.Label2.TabIndex = 25
        Me.Label2.Text = "Label2"
        Me.Label2.Visible = False
        '
        'LBLNomeGiocatore0
        '
        Me.LBLNomeGiocatore0.AutoSize = True
        Me.LBLNomeGiocatore0.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLNomeGiocatore0.Location = New System.Drawing.Point(237, 65)
        Me.LBLNomeGiocatore0.Name = "LBLNomeGiocatore0"
        Me.LBLNomeGiocatore0.Size = New System.Drawing.Size(50, 16)
        Me.LBLNomeGiocatore0.TabIndex = 26
        Me.LBLNomeGiocatore0.Text = "Umano"
        '
        'LBLNomeGiocatore1
        '
        Me.LBLNomeGiocatore1.AutoSize = True
        Me.LBLNomeGiocatore1.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLNomeGiocatore1.Location = New System.Drawing.Point(244, 82)
        Me.LBLNomeGiocatore1.Name = "LBLNomeGiocatore1"
        Me.LBLNomeGiocatore1.Size = New System.Drawing.Size(15, 16)
        Me.LBLNomeGiocatore1.TabIndex = 27
        Me.LBLNomeGiocatore1.Text = "1"
        Me.LBLNomeGiocatore1.Visible = False
        '
        'LBLNomeGiocatore2
        '
        Me.LBLNomeGiocatore2.AutoSize = True
        Me.LBLNomeGiocatore2.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLNomeGiocatore2.Location = New System.Drawing.Point(244, 95)
        Me.LBLNomeGiocatore2.Name = "LBLNomeGiocatore2"
        Me.LBLNomeGiocatore2.Size = New System.Drawing.Size(15, 16)
        Me.LBLNomeGiocatore2.TabIndex = 28
        Me.LBLNomeGiocatore2.Text = "2"
        Me.LBLNomeGiocatore2.Visible = False
        '
        'LBLNomeGiocatore3
        '
        Me.LBLNomeGiocatore3.AutoSize = True
        Me.LBLNomeGiocatore3.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLNomeGiocatore3.Location = New System.Drawing.Point(244, 108)
        Me.LBLNomeGiocatore3.Name = "LBLNomeGiocatore3"
        Me.LBLNomeGiocatore3.Size = New System.Drawing.Size(15, 16)
        Me.LBLNomeGiocatore3.TabIndex = 29
        Me.LBLNomeGiocatore3.Text = "3"
        Me.LBLNomeGiocatore3.Visible = False
        '
        'LBLNomeGiocatore4
        '
        Me.LBLNomeGiocatore4.AutoSize = True
        Me.LBLNomeGiocatore4.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLNomeGiocatore4.Location = New System.Drawing.Point(244, 121)
        Me.LBLNomeGiocatore4.Name = "LBLNomeGiocatore4"
        Me.LBLNomeGiocatore4.Size = New System.Drawing.Size(15, 16)
        Me.LBLNomeGiocatore4.TabIndex = 30
        Me.LBLNomeGiocatore4.Text = "4"
        Me.LBLNomeGiocatore4.Visible = False
        '
        'LBLNomeGiocatore5
        '
        Me.LBLNomeGiocatore5.AutoSize = True
        Me.LBLNomeGiocatore5.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLNomeGiocatore5.Location = New System.Drawing.Point(244, 134)
        Me.LBLNomeGiocatore5.Name = "LBLNomeGiocatore5"
        Me.LBLNomeGiocatore5.Size = New System.Drawing.Size(15, 16)
        Me.LBLNomeGiocatore5.TabIndex = 31
        Me.LBLNomeGiocatore5.Text = "5"
        Me.LBLNomeGiocatore5.Visible = False
        '
        'LBLNomeGiocatore6
        '
        Me.LBLNomeGiocatore6.AutoSize = True
        Me.LBLNomeGiocatore6.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLNomeGiocatore6.Location = New System.Drawing.Point(244, 147)
        Me.LBLNomeGiocatore6.Name = "LBLNomeGiocatore6"
        Me.LBLNomeGiocatore6.Size = New System.Drawing.Size(15, 16)
        Me.LBLNomeGiocatore6.TabIndex = 32
        Me.LBLNomeGiocatore6.Text = "6"
        Me.LBLNomeGiocatore6.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(135, 7)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 13)
        Me.Label3.TabIndex = 38
        Me.Label3.Text = "Label3"
        Me.Label3.Visible = False
        '
        'SoldiG0
        '
        Me.SoldiG0.AutoSize = True
        Me.SoldiG0.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SoldiG0.Location = New System.Drawing.Point(293, 65)
        Me.SoldiG0.Name = "SoldiG0"
        Me.SoldiG0.Size = New System.Drawing.Size(29, 16)
        Me.SoldiG0.TabIndex = 39
        Me.SoldiG0.Text = "100"
        '
        'SoldiG1
        '
        Me.SoldiG1.AutoSize = True
        Me.SoldiG1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SoldiG1.Location = New System.Drawing.Point(293, 87)
        Me.SoldiG1.Name = "SoldiG1"
        Me.SoldiG1.Size = New System.Drawing.Size(29, 16)
        Me.SoldiG1.TabIndex = 40
        Me.SoldiG1.Text = "100"
        Me.SoldiG1.Visible = False
        '
        'SoldiG2
        '
        Me.SoldiG2.AutoSize = True
        Me.SoldiG2.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SoldiG2.Location = New System.Drawing.Point(293, 109)
        Me.SoldiG2.Name = "SoldiG2"
        Me.SoldiG2.Size = New System.Drawing.Size(29, 16)
        Me.SoldiG2.TabIndex = 41
        Me.SoldiG2.Text = "100"
        Me.SoldiG2.Visible = False
        '
        'SoldiG4
        '
        Me.SoldiG4.AutoSize = True
        Me.SoldiG4.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SoldiG4.Location = New System.Drawing.Point(292, 151)
        Me.SoldiG4.Name = "SoldiG4"
        Me.SoldiG4.Size = New System.Drawing.Size(29, 16)
        Me.SoldiG4.TabIndex = 42
        Me.SoldiG4.Text = "100"
        Me.SoldiG4.Visible = False
        '
        'SoldiG5
        '
        Me.SoldiG5.AutoSize = True
        Me.SoldiG5.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SoldiG5.Location = New System.Drawing.Point(293, 170)
        Me.SoldiG5.Name = "SoldiG5"
        Me.SoldiG5.Size = New System.Drawing.Size(29, 16)
        Me.SoldiG5.TabIndex = 43
        Me.SoldiG5.Text = "100"
        Me.SoldiG5.Visible = False
        '
        'SoldiG6
        '
        Me.SoldiG6.AutoSize = True
        Me.SoldiG6.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SoldiG6.Location = New System.Drawing.Point(293, 192)
        Me.SoldiG6.Name = "SoldiG6"
        Me.SoldiG6.Size = New System.Drawing.Size(29, 16)
        Me.SoldiG6.TabIndex = 44
        Me.SoldiG6.Text = "100"
        Me.SoldiG6.Visible = False
        '
        'SoldiG3
        '
        Me.SoldiG3.AutoSize = True
        Me.SoldiG3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SoldiG3.Location = New System.Drawing.Point(293, 132)
        Me.SoldiG3.Name = "SoldiG3"
        Me.SoldiG3.Size = New System.Drawing.Size(29, 16)
        Me.SoldiG3.TabIndex = 45
        Me.SoldiG3.Text = "100"
        Me.SoldiG3.Visible = False
        '
        'LBLSoldiG0
        '
        Me.LBLSoldiG0.AutoSize = True
        Me.LBLSoldiG0.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLSoldiG0.Location = New System.Drawing.Point(327, 67)
        Me.LBLSoldiG0.Name = "LBLSoldiG0"
        Me.LBLSoldiG0.Size = New System.Drawing.Size(14, 16)
        Me.LBLSoldiG0.TabIndex = 46
        Me.LBLSoldiG0.Text = "$"
        '
        'LBLSoldiG1
        '
        Me.LBLSoldiG1.AutoSize = True
        Me.LBLSoldiG1.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLSoldiG1.Location = New System.Drawing.Point(327, 89)
        Me.LBLSoldiG1.Name = "LBLSoldiG1"
        Me.LBLSoldiG1.Size = New System.Drawing.Size(14, 16)
        Me.LBLSoldiG1.TabIndex = 47
        Me.LBLSoldiG1.Text = "$"
        Me.LBLSoldiG1.Visible = False
        '
        'LBLSoldiG2
        '
        Me.LBLSoldiG2.AutoSize = True
        Me.LBLSoldiG2.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLSoldiG2.Location = New System.Drawing.Point(327, 111)
        Me.LBLSoldiG2.Name = "LBLSoldiG2"
        Me.LBLSoldiG2.Size = New System.Drawing.Size(14, 16)
        Me.LBLSoldiG2.TabIndex = 48
        Me.LBLSoldiG2.Text = "$"
        Me.LBLSoldiG2.Visible = False
        '
        'LBLSoldiG3
        '
        Me.LBLSoldiG3.AutoSize = True
        Me.LBLSoldiG3.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLSoldiG3.Location = New System.Drawing.Point(327, 134)
        Me.LBLSoldiG3.Name = "LBLSoldiG3"
        Me.LBLSoldiG3.Size = New System.Drawing.Size(14, 16)
        Me.LBLSoldiG3.TabIndex = 49
        Me.LBLSoldiG3.Text = "$"
        Me.LBLSoldiG3.Visible = False
        '
        'LBLSoldiG4
        '
        Me.LBLSoldiG4.AutoSize = True
        Me.LBLSoldiG4.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLSoldiG4.Location = New System.Drawing.Point(327, 155)
        Me.LBLSoldiG4.Name = "LBLSoldiG4"
        Me.LBLSoldiG4.Size = New System.Drawing.Size(14, 16)
        Me.LBLSoldiG4.TabIndex = 50
        Me.LBLSoldiG4.Text = "$"
        Me.LBLSoldiG4.Visible = False
        '
        'LBLSoldiG5
        '
        Me.LBLSoldiG5.AutoSize = True
        Me.LBLSoldiG5.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLSoldiG5.Location = New System.Drawing.Point(328, 172)
        Me.LBLSoldiG5.Name = "LBLSoldiG5"
        Me.LBLSoldiG5.Size = New System.Drawing.Size(14, 16)
        Me.LBLSoldiG5.TabIndex = 51
        Me.LBLSoldiG5.Text = "$"
        Me.LBLSoldiG5.Visible = False
        '
        'LBLSoldiG6
        '
        Me.LBLSoldiG6.AutoSize = True
        Me.LBLSoldiG6.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLSoldiG6.Location = New System.Drawing.Point(328, 192)
        Me.LBLSoldiG6.Name = "LBLSoldiG6"
        Me.LBLSoldiG6.Size = New System.Drawing.Size(14, 16)
        Me.LBLSoldiG6.TabIndex = 52
        Me.LBLSoldiG6.Text = "$"
        Me.LBLSoldiG6.Visible = False
        '
        'PICKF
        '
        Me.PICKF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PICKF.Image = CType(resources.GetObject("PICKF.Image"), System.Drawing.Image)
        Me.PICKF.Location = New System.Drawing.Point(512, 545)
        Me.PICKF.Name = "PICKF"
        Me.PICKF.Size = New System.Drawing.Size(5, 5)
        Me.PICKF.TabIndex = 104
        Me.PICKF.TabStop = False
        Me.PICKF.Visible = False
        '
        'PICKP
        '
        Me.PICKP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PICKP.Image = My.Resources.Resources.KP
        Me.PICKP.Location = New System.Drawing.Point(512, 534)
        Me.PICKP.Name = "PICKP"
        Me.PICKP.Size = New System.Drawing.Size(5, 5)
        Me.PICKP.TabIndex = 103
        Me.PICKP.TabStop = False
        Me.PICKP.Visible = False
        '
        'PICKQ
        '
        Me.PICKQ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PICKQ.Image = My.Resources.Resources.KQ
        Me.PICKQ.Location = New System.Drawing.Point(512, 523)
        Me.PICKQ.Name = "PICKQ"
        Me.PICKQ.Size = New System.Drawing.Size(5, 5)
        Me.PICKQ.TabIndex = 102
        Me.PICKQ.TabStop = False
        Me.PICKQ.Visible = False
        '
        'PICKC
        '
        Me.PICKC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PICKC.Image = My.Resources.Resources.KC
        Me.PICKC.Location = New System.Drawing.Point(512, 512)
        Me.PICKC.Name = "PICKC"
        Me.PICKC.Size = New System.Drawing.Size(5, 5)
        Me.PICKC.TabIndex = 101
        Me.PICKC.TabStop = False
        Me.PICKC.Visible = False
        '
        'PICQF
        '
        Me.PICQF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PICQF.Image = My.Resources.Resources.QK
        Me.PICQF.Location = New System.Drawing.Point(471, 545)
        Me.PICQF.Name = "PICQF"
        Me.PICQF.Size = New System.Drawing.Size(5, 5)
        Me.PICQF.TabIndex = 100
        Me.PICQF.TabStop = False
        Me.PICQF.Visible = False
        '
        'PICQP
        '
        Me.PICQP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PICQP.Image = My.Resources.Resources.QP
        Me.PICQP.Location = New System.Drawing.Point(471, 534)
        Me.PICQP.Name = "PICQP"
        Me.PICQP.Size = New System.Drawing.Size(5, 5)
        Me.PICQP.TabIndex = 99
        Me.PICQP.TabStop = False
        Me.PICQP.Visible = False
        '
        'PICQQ
        '
        Me.PICQQ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PICQQ.Image = My.Resources.Resources.QQ
        Me.PICQQ.Location = New System.Drawing.Point(471, 523)
        Me.PICQQ.Name = "PICQQ"
        Me.PICQQ.Size = New System.Drawing.Size(5, 5)
        Me.PICQQ.TabIndex = 98
        Me.PICQQ.TabStop = False
        Me.PICQQ.Visible = False
        '
        'PICQC
        '
        Me.PICQC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PICQC.Image = My.Resources.Resources.QC
        Me.PICQC.Location = New System.Drawing.Point(471, 512)
        Me.PICQC.Name = "PICQC"
        Me.PICQC.Size = New System.Drawing.Size(5, 5)
        Me.PICQC.TabIndex = 97
        Me.PICQC.TabStop = False
        Me.PICQC.Visible = False
        '
        'PICJF
        '
        Me.PICJF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PICJF.Image = My.Resources.Resources.JF
        Me.PICJF.Location = New System.Drawing.Point(430, 545)
        Me.PICJF.Name = "PICJF"
        Me.PICJF.Size = New System.Drawing.Size(5, 5)
        Me.PICJF.TabIndex = 96
        Me.PICJF.TabStop = False
        Me.PICJF.Visible = False
        '
        'PICJP
        '
        Me.PICJP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PICJP.Image = CType(resources.GetObject("PICJP.Image"), System.Drawing.Image)
        Me.PICJP.Location = New System.Drawing.Point(430, 534)
        Me.PICJP.Name = "PICJP"
        Me.PICJP.Size = New System.Drawing.Size(5, 5)
        Me.PICJP.TabIndex = 95
        Me.PICJP.TabStop = False
        Me.PICJP.Visible = False
        '
        'PICJQ
        '
        Me.PICJQ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PICJQ.Image = My.Resources.Resources.JQ
        Me.PICJQ.Location = New System.Drawing.Point(430, 523)
        Me.PICJQ.Name = "PICJQ"
        Me.PICJQ.Size = New System.Drawing.Size(5, 5)
        Me.PICJQ.TabIndex = 94
        Me.PICJQ.TabStop = False
        Me.PICJQ.Visible = False
        '
        'PICJC
        '
        Me.PICJC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PICJC.Image = My.Resources.Resources.JC
        Me.PICJC.Location = New System.Drawing.Point(430, 512)
        Me.PICJC.Name = "PICJC"
        Me.PICJC.Size = New System.Drawing.Size(5, 5)
        Me.PICJC.TabIndex = 93
        Me.PICJC.TabStop = False
        Me.PICJC.Visible = False
        '
        'PICDF
        '
        Me.PICDF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PICDF.Image = CType(resources.GetObject("PICDF.Image"), System.Drawing.Image)
        Me.PICDF.Location = New System.Drawing.Point(389, 545)
        Me.PICDF.Name = "PICDF"
        Me.PICDF.Size = New System.Drawing.Size(5, 5)
        Me.PICDF.TabIndex = 92
        Me.PICDF.TabStop = False
        Me.PICDF.Visible = False
        '
        'PICDP
        '
        Me.PICDP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PICDP.Image = CType(resources.GetObject("PICDP.Image"), System.Drawing.Image)
        Me.PICDP.Location = New System.Drawing.Point(389, 534)
        Me.PICDP.Name = "PICDP"
        Me.PICDP.Size = New System.Drawing.Size(5, 5)
        Me.PICDP.TabIndex = 91
        Me.PICDP.TabStop = False
        Me.PICDP.Visible = False
        '
        'PICDQ
        '
        Me.PICDQ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PICDQ.Image = My.Resources.Resources.DQ
        Me.PICDQ.Location = New System.Drawing.Point(389, 523)
        Me.PICDQ.Name = "PICDQ"
        Me.PICDQ.Size = New System.Drawing.Size(5, 5)
        Me.PICDQ.TabIndex = 90
        Me.PICDQ.TabStop = False
        Me.PICDQ.Visible = False
        '
        'PICDC
        '
        Me.PICDC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PICDC.Image = My.Resources.Resources.DC
        Me.PICDC.Location = New System.Drawing.Point(389, 512)
        Me.PICDC.Name = "PICDC"
        Me.PICDC.Size = New System.Drawing.Size(5, 5)
        Me.PICDC.TabIndex = 89
        Me.PICDC.TabStop = False
        Me.PICDC.Visible = False
        '
        'PIC9F
        '
        Me.PIC9F.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PIC9F.Image = CType(resources.GetObject("PIC9F.Image"), System.Drawing.Image)
        Me.PIC9F.Location = New System.Drawing.Point(348, 545)
        Me.PIC9F.Name = "PIC9F"
        Me.PIC9F.Size = New System.Drawing.Size(5, 5)
        Me.PIC9F.TabIndex = 88
        Me.PIC9F.TabStop = False
        Me.PIC9F.Visible = False
        '
        'PIC9P
        '
        Me.PIC9P.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PIC9P.Image = My.Resources.Resources._9P
        Me.PIC9P.Location = New System.Drawing.Point(348, 534)
        Me.PIC9P.Name = "PIC9P"
        Me.PIC9P.Size = New System.Drawing.Size(5, 5)
        Me.PIC9P.TabIndex = 87
        Me.PIC9P.TabStop = False
        Me.PIC9P.Visible = False
        '
        'PIC9Q
        '
        Me.PIC9Q.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PIC9Q.Image = CType(resources.GetObject("PIC9Q.Image"), System.Drawing.Image)
        Me.PIC9Q.Location = New System.Drawing.Point(348, 523)
        Me.PIC9Q.Name = "PIC9Q"
        Me.PIC9Q.Size = New System.Drawing.Size(5, 5)
        Me.PIC9Q.TabIndex = 86
        Me.PIC9Q.TabStop = False
        Me.PIC9Q.Visible = False
        '
        'PIC9C
        '
        Me.PIC9C.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PIC9C.Image = My.Resources.Resources._9C
        Me.PIC9C.Location = New System.Drawing.Point(348, 512)
        Me.PIC9C.Name = "PIC9C"
        Me.PIC9C.Size = New System.Drawing.Size(5, 5)
        Me.PIC9C.TabIndex = 85
        Me.PIC9C.TabStop = False
        Me.PIC9C.Visible = False
        '
        'PIC8F
        '
        Me.PIC8F.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PIC8F.Image = My.Resources.Resources._8F
        Me.PIC8F.Location = New System.Drawing.Point(307, 545)
        Me.PIC8F.Name = "PIC8F"
        Me.PIC8F.Size = New System.Drawing.Size(5, 5)
        Me.PIC8F.TabIndex = 84
        Me.PIC8F.TabStop = False
        Me.PIC8F.Visible = False
        '
        'PIC8P
        '
        Me.PIC8P.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PIC8P.Image = My.Resources.Resources._8P
        Me.PIC8P.Location = New System.Drawing.Point(307, 534)
        Me.PIC8P.Name = "PIC8P"
        Me.PIC8P.Size = New System.Drawing.Size(5, 5)
        Me.PIC8P.TabIndex = 83
        Me.PIC8P.TabStop = False
        Me.PIC8P.Visible = False
        '
        'PIC8Q
        '
        Me.PIC8Q.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PIC8Q.Image = My.Resources.Resources._8Q
        Me.PIC8Q.Location = New System.Drawing.Point(307, 523)
        Me.PIC8Q.Name = "PIC8Q"
        Me.PIC8Q.Size = New System.Drawing.Size(5, 5)
        Me.PIC8Q.TabIndex = 82
        Me.PIC8Q.TabStop = False
        Me.PIC8Q.Visible = False
        '
        'PIC8C
        '
        Me.PIC8C.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PIC8C.Image = My.Resources.Resources._8C
        Me.PIC8C.Location = New System.Drawing.Point(307, 512)
        Me.PIC8C.Name = "PIC8C"
        Me.PIC8C.Size = New System.Drawing.Size(5, 5)
        Me.PIC8C.TabIndex = 81
        Me.PIC8C.TabStop = False
        Me.PIC8C.Visible = False
        '
        'PIC7F
        '
        Me.PIC7F.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PIC7F.Image = My.Resources.Resources._7F
        Me.PIC7F.Location = New System.Drawing.Point(266, 545)
        Me.PIC7F.Name = "PIC7F"
        Me.PIC7F.Size = New System.Drawing.Size(5, 5)
        Me.PIC7F.TabIndex = 80
        Me.PIC7F.TabStop = False
        Me.PIC7F.Visible = False
        '
        'PIC7P
        '
        Me.PIC7P.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PIC7P.Image = My.Resources.Resources._7P
        Me.PIC7P.Location = New System.Drawing.Point(266, 534)
        Me.PIC7P.Name = "PIC7P"
        Me.PIC7P.Size = New System.Drawing.Size(5, 5)
        Me.PIC7P.TabIndex = 79
        Me.PIC7P.TabStop = False
        Me.PIC7P.Visible = False
        '
        'PIC7Q
        '
        Me.PIC7Q.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PIC7Q.Image = My.Resources.Resources._7Q
        Me.PIC7Q.Location = New System.Drawing.Point(266, 523)
        Me.PIC7Q.Name = "PIC7Q"
        Me.PIC7Q.Size = New System.Drawing.Size(5, 5)
        Me.PIC7Q.TabIndex = 78
        Me.PIC7Q.TabStop = False
        Me.PIC7Q.Visible = False
        '
        'PIC7C
        '
        Me.PIC7C.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PIC7C.Image = My.Resources.Resources._7C
        Me.PIC7C.Location = New System.Drawing.Point(266, 512)
        Me.PIC7C.Name = "PIC7C"
        Me.PIC7C.Size = New System.Drawing.Size(5, 5)
        Me.PIC7C.TabIndex = 77
        Me.PIC7C.TabStop = False
        Me.PIC7C.Visible = False
        '
        'PIC6F
        '
        Me.PIC6F.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PIC6F.Image = My.Resources.Resources._6F
        Me.PIC6F.Location = New System.Drawing.Point(225, 545)
        Me.PIC6F.Name = "PIC6F"
        Me.PIC6F.Size = New System.Drawing.Size(5, 5)
        Me.PIC6F.TabIndex = 76
        Me.PIC6F.TabStop = False
        Me.PIC6F.Visible = False
        '
        'PIC6P
        '
        Me.PIC6P.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PIC6P.Image = My.Resources.Resources._6P
        Me.PIC6P.Location = New System.Drawing.Point(225, 534)
        Me.PIC6P.Name = "PIC6P"
        Me.PIC6P.Size = New System.Drawing.Size(5, 5)
        Me.PIC6P.TabIndex = 75
        Me.PIC6P.TabStop = False
        Me.PIC6P.Visible = False
        '
        'PIC6Q
        '
        Me.PIC6Q.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PIC6Q.Image = CType(resources.GetObject("PIC6Q.Image"), System.Drawing.Image)
        Me.PIC6Q.Location = New System.Drawing.Point(225, 523)
        Me.PIC6Q.Name = "PIC6Q"
        Me.PIC6Q.Size = New System.Drawing.Size(5, 5)
        Me.PIC6Q.TabIndex = 74
        Me.PIC6Q.TabStop = False
        Me.PIC6Q.Visible = False
        '
        'PIC6C
        '
        Me.PIC6C.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PIC6C.Image = My.Resources.Resources._6C
        Me.PIC6C.Location = New System.Drawing.Point(225, 512)
        Me.PIC6C.Name = "PIC6C"
        Me.PIC6C.Size = New System.Drawing.Size(5, 5)
        Me.PIC6C.TabIndex = 73
        Me.PIC6C.TabStop = False
        Me.PIC6C.Visible = False
        '
        'PIC5F
        '
        Me.PIC5F.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PIC5F.Image = My.Resources.Resources._5F
        Me.PIC5F.Location = New System.Drawing.Point(184, 545)
        Me.PIC5F.Name = "PIC5F"
        Me.PIC5F.Size = New System.Drawing.Size(5, 5)
        Me.PIC5F.TabIndex = 72
        Me.PIC5F.TabStop = False
        Me.PIC5F.Visible = False
        '
        'PIC5P
        '
        Me.PIC5P.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PIC5P.Image = My.Resources.Resources._5P
        Me.PIC5P.Location = New System.Drawing.Point(184, 534)
        Me.PIC5P.Name = "PIC5P"
        Me.PIC5P.Size = New System.Drawing.Size(5, 5)
        Me.PIC5P.TabIndex = 71
        Me.PIC5P.TabStop = False
        Me.PIC5P.Visible = False
        '
        'PIC5Q
        '
        Me.PIC5Q.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PIC5Q.Image = My.Resources.Resources._5Q
        Me.PIC5Q.Location = New System.Drawing.Point(184, 523)
        Me.PIC5Q.Name = "PIC5Q"
        Me.PIC5Q.Size = New System.Drawing.Size(5, 5)
        Me.PIC5Q.TabIndex = 70
        Me.PIC5Q.TabStop = False
        Me.PIC5Q.Visible = False
        '
        'PIC5C
        '
        Me.PIC5C.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PIC5C.Image = My.Resources.Resources._5C
        Me.PIC5C.Location = New System.Drawing.Point(184, 512)
        Me.PIC5C.Name = "PIC5C"
        Me.PIC5C.Size = New System.Drawing.Size(5, 5)
        Me.PIC5C.TabIndex = 69
        Me.PIC5C.TabStop = False
        Me.PIC5C.Visible = False
        '
        'PIC4F
        '
        Me.PIC4F.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PIC4F.Image = My.Resources.Resources._4F
        Me.PIC4F.Location = New System.Drawing.Point(143, 545)
        Me.PIC4F.Name = "PIC4F"
        Me.PIC4F.Size = New System.Drawing.Size(5, 5)
        Me.PIC4F.TabIndex = 68
        Me.PIC4F.TabStop = False
        Me.PIC4F.Visible = False
        '
        'PIC4P
        '
        Me.PIC4P.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PIC4P.Image = My.Resources.Resources._4P
        Me.PIC4P.Location = New System.Drawing.Point(143, 534)
        Me.PIC4P.Name = "PIC4P"
        Me.PIC4P.Size = New System.Drawing.Size(5, 5)
        Me.PIC4P.TabIndex = 67
        Me.PIC4P.TabStop = False
        Me.PIC4P.Visible = False
        '
        'PIC4Q
        '
        Me.PIC4Q.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PIC4Q.Image = CType(resources.GetObject("PIC4Q.Image"), System.Drawing.Image)
        Me.PIC4Q.Location = New System.Drawing.Point(143, 523)
        Me.PIC4Q.Name = "PIC4Q"
        Me.PIC4Q.Size = New System.Drawing.Size(5, 5)
        Me.PIC4Q.TabIndex = 66
        Me.PIC4Q.TabStop = False
        Me.PIC4Q.Visible = False
        '
        'PIC4C
        '
        Me.PIC4C.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PIC4C.Image = My.Resources.Resources._4C
        Me.PIC4C.Location = New System.Drawing.Point(143, 512)
        Me.PIC4C.Name = "PIC4C"
        Me.PIC4C.Size = New System.Drawing.Size(5, 5)
        Me.PIC4C.TabIndex = 65
        Me.PIC4C.TabStop = False
        Me.PIC4C.Visible = False
        '
        'PIC3F
        '
        Me.PIC3F.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PIC3F.Image = CType(resources.GetObject("PIC3F.Image"), System.Drawing.Image)
        Me.PIC3F.Location = New System.Drawing.Point(102, 545)
        Me.PIC3F.Name = "PIC3F"
        Me.PIC3F.Size = New System.Drawing.Size(5, 5)
        Me.PIC3F.TabIndex = 64
        Me.PIC3F.TabStop = False
        Me.PIC3F.Visible = False
        '
        'PIC3P
        '
        Me.PIC3P.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PIC3P.Image = My.Resources.Resources._3P
        Me.PIC3P.Location = New System.Drawing.Point(102, 534)
        Me.PIC3P.Name = "PIC3P"
        Me.PIC3P.Size = New System.Drawing.Size(5, 5)
        Me.PIC3P.TabIndex = 63
        Me.PIC3P.TabStop = False
        Me.PIC3P.Visible = False
        '
        'PIC3Q
        '
        Me.PIC3Q.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PIC3Q.Image = My.Resources.Resources._3Q
        Me.PIC3Q.Location = New System.Drawing.Point(102, 523)
        Me.PIC3Q.Name = "PIC3Q"
        Me.PIC3Q.Size = New System.Drawing.Size(5, 5)
        Me.PIC3Q.TabIndex = 62
        Me.PIC3Q.TabStop = False
        Me.PIC3Q.Visible = False
        '
        'PIC3C
        '
        Me.PIC3C.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PIC3C.Image = CType(resources.GetObject("PIC3C.Image"), System.Drawing.Image)
        Me.PIC3C.Location = New System.Drawing.Point(102, 512)
        Me.PIC3C.Name = "PIC3C"
        Me.PIC3C.Size = New System.Drawing.Size(5, 5)
        Me.PIC3C.TabIndex = 61
        Me.PIC3C.TabStop = False
        Me.PIC3C.Visible = False
        '
        'PIC2F
        '
        Me.PIC2F.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PIC2F.Image = CType(resources.GetObject("PIC2F.Image"), System.Drawing.Image)
        Me.PIC2F.Location = New System.Drawing.Point(61, 545)
        Me.PIC2F.Name = "PIC2F"
        Me.PIC2F.Size = New System.Drawing.Size(5, 5)
        Me.PIC2F.TabIndex = 60
        Me.PIC2F.TabStop = False
        Me.PIC2F.Visible = False
        '
        'PIC2P
        '
        Me.PIC2P.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PIC2P.Image = CType(resources.GetObject("PIC2P.Image"), System.Drawing.Image)
        Me.PIC2P.Location = New System.Drawing.Point(61, 534)
        Me.PIC2P.Name = "PIC2P"
        Me.PIC2P.Size = New System.Drawing.Size(5, 5)
        Me.PIC2P.TabIndex = 59
        Me.PIC2P.TabStop = False
        Me.PIC2P.Visible = False
        '
        'PIC2Q
        '
        Me.PIC2Q.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PIC2Q.Image = My.Resources.Resources._2Q
        Me.PIC2Q.Location = New System.Drawing.Point(61, 523)
        Me.PIC2Q.Name = "PIC2Q"
        Me.PIC2Q.Size = New System.Drawing.Size(5, 5)
        Me.PIC2Q.TabIndex = 58
        Me.PIC2Q.TabStop = False
        Me.PIC2Q.Visible = False
        '
        'PIC2C
        '
        Me.PIC2C.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PIC2C.Image = CType(resources.GetObject("PIC2C.Image"), System.Drawing.Image)
        Me.PIC2C.Location = New System.Drawing.Point(61, 512)
        Me.PIC2C.Name = "PIC2C"
        Me.PIC2C.Size = New System.Drawing.Size(5, 5)
        Me.PIC2C.TabIndex = 57
        Me.PIC2C.TabStop = False
        Me.PIC2C.Visible = False
        '
        'PICAF
        '
        Me.PICAF.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PICAF.Image = CType(resources.GetObject("PICAF.Image"), System.Drawing.Image)
        Me.PICAF.Location = New System.Drawing.Point(20, 545)
        Me.PICAF.Name = "PICAF"
        Me.PICAF.Size = New System.Drawing.Size(5, 5)
        Me.PICAF.TabIndex = 56
        Me.PICAF.TabStop = False
        Me.PICAF.Visible = False
        '
        'PICAP
        '
        Me.PICAP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PICAP.Image = My.Resources.Resources.AP
        Me.PICAP.Location = New System.Drawing.Point(20, 534)
        Me.PICAP.Name = "PICAP"
        Me.PICAP.Size = New System.Drawing.Size(5, 5)
        Me.PICAP.TabIndex = 55
        Me.PICAP.TabStop = False
        Me.PICAP.Visible = False
        '
        'PICAQ
        '
        Me.PICAQ.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PICAQ.Image = CType(resources.GetObject("PICAQ.Image"), System.Drawing.Image)
        Me.PICAQ.Location = New System.Drawing.Point(20, 523)
        Me.PICAQ.Name = "PICAQ"
        Me.PICAQ.Size = New System.Drawing.Size(5, 5)
        Me.PICAQ.TabIndex = 54
        Me.PICAQ.TabStop = False
        Me.PICAQ.Visible = False
        '
        'PICAC
        '
        Me.PICAC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PICAC.Image = CType(resources.GetObject("PICAC.Image"), System.Drawing.Image)
        Me.PICAC.Location = New System.Drawing.Point(20, 512)
        Me.PICAC.Name = "PICAC"
        Me.PICAC.Size = New System.Drawing.Size(5, 5)
        Me.PICAC.TabIndex = 53
        Me.PICAC.TabStop = False
        Me.PICAC.Visible = False
        '
        'PICTav2
        '
        Me.PICTav2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PICTav2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PICTav2.Location = New System.Drawing.Point(416, 253)
        Me.PICTav2.Name = "PICTav2"
        Me.PICTav2.Size = New System.Drawing.Size(60, 75)
        Me.PICTav2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PICTav2.TabIndex = 37
        Me.PICTav2.TabStop = False
        '
        'PICTav1
        '
        Me.PICTav1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PICTav1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PICTav1.Location = New System.Drawing.Point(350, 253)
        Me.PICTav1.Name = "PICTav1"
        Me.PICTav1.Size = New System.Drawing.Size(60, 75)
        Me.PICTav1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PICTav1.TabIndex = 36
        Me.PICTav1.TabStop = False
        '
        'PICTav0
        '
        Me.PICTav0.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PICTav0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PICTav0.Location = New System.Drawing.Point(284, 253)
        Me.PICTav0.Name = "PICTav0"
        Me.PICTav0.Size = New System.Drawing.Size(60, 75)
        Me.PICTav0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PICTav0.TabIndex = 35
        Me.PICTav0.TabStop = False
        '
        'Carta0G2
        '
        Me.Carta0G2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Carta0G2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Carta0G2.Enabled = False
        Me.Carta0G2.Location = New System.Drawing.Point(451, 359)
        Me.Carta0G2.Name = "Carta0G2"
        Me.Carta0G2.Size = New System.Drawing.Size(60, 75)
        Me.Carta0G2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Carta0G2.TabIndex = 34
        Me.Carta0G2.TabStop = False
        '
        'Carta0G1
        '
        Me.Carta0G1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Carta0G1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Carta0G1.Location = New System.Drawing.Point(385, 359)
        Me.Carta0G1.Name = "Carta0G1"
        Me.Carta0G1.Size = New System.Drawing.Size(60, 75)
        Me.Carta0G1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Carta0G1.TabIndex = 33
        Me.Carta0G1.TabStop = False
        '
        'Carta6G2
        '
        Me.Carta6G2.BackColor = System.Drawing.Color.Green
        Me.Carta6G2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Carta6G2.Location = New System.Drawing.Point(127, 52)
        Me.Carta6G2.Name = "Carta6G2"
        Me.Carta6G2.Size = New System.Drawing.Size(60, 75)
        Me.Carta6G2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Carta6G2.TabIndex = 21
        Me.Carta6G2.TabStop = False
        Me.Carta6G2.Visible = False
        '
        'Carta6G1
        '
        Me.Carta6G1.BackColor = System.Drawing.Color.Green
        Me.Carta6G1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Carta6G1.Location = New System.Drawing.Point(61, 52)
        Me.Carta6G1.Name = "Carta6G1"
        Me.Carta6G1.Size = New System.Drawing.Size(60, 75)
        Me.Carta6G1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Carta6G1.TabIndex = 20
        Me.Carta6G1.TabStop = False
        Me.Carta6G1.Visible = False
        '
        'Carta5G2
        '
        Me.Carta5G2.BackColor = System.Drawing.Color.Green
        Me.Carta5G2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Carta5G2.Location = New System.Drawing.Point(127, 133)
        Me.Carta5G2.Name = "Carta5G2"
        Me.Carta5G2.Size = New System.Drawing.Size(60, 75)
        Me.Carta5G2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Carta5G2.TabIndex = 19
        Me.Carta5G2.TabStop = False
        Me.Carta5G2.Visible = False
        '
        'Carta5G1
        '
        Me.Carta5G1.BackColor = System.Drawing.Color.Green
        Me.Carta5G1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Carta5G1.Location = New System.Drawing.Point(61, 133)
        Me.Carta5G1.Name = "Carta5G1"
        Me.Carta5G1.Size = New System.Drawing.Size(60, 75)
        Me.Carta5G1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Carta5G1.TabIndex = 18
        Me.Carta5G1.TabStop = False
        Me.Carta5G1.Visible = False
        '
        'Carta4G2
        '
        Me.Carta4G2.BackColor = System.Drawing.Color.Green
        Me.Carta4G2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Carta4G2.Location = New System.Drawing.Point(127, 210)
        Me.Carta4G2.Name = "Carta4G2"
        Me.Carta4G2.Size = New System.Drawing.Size(60, 75)
        Me.Carta4G2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Carta4G2.TabIndex = 17
        Me.Carta4G2.TabStop = False
        Me.Carta4G2.Visible = False
        '
        'Carta4G1
        '
        Me.Carta4G1.BackColor = System.Drawing.Color.Green
        Me.Carta4G1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Carta4G1.Location = New System.Drawing.Point(61, 210)
        Me.Carta4G1.Name = "Carta4G1"
        Me.Carta4G1.Size = New System.Drawing.Size(60, 75)
        Me.Carta4G1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Carta4G1.TabIndex = 16
        Me.Carta4G1.TabStop = False
        Me.Carta4G1.Visible = False
        '
        'Carta3G2
        '
        Me.Carta3G2.BackColor = System.Drawing.Color.Green
        Me.Carta3G2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Carta3G2.Location = New System.Drawing.Point(127, 288)
        Me.Carta3G2.Name = "Carta3G2"
        Me.Carta3G2.Size = New System.Drawing.Size(60, 75)
        Me.Carta3G2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Carta3G2.TabIndex = 15
        Me.Carta3G2.TabStop = False
        Me.Carta3G2.Visible = False
        '
        'Carta3G1
        '
        Me.Carta3G1.BackColor = System.Drawing.Color.Green
        Me.Carta3G1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Carta3G1.Location = New System.Drawing.Point(61, 288)
        Me.Carta3G1.Name = "Carta3G1"
        Me.Carta3G1.Size = New System.Drawing.Size(60, 75)
        Me.Carta3G1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Carta3G1.TabIndex = 14
        Me.Carta3G1.TabStop = False
        Me.Carta3G1.Visible = False
        '
        'Carta2G2
        '
        Me.Carta2G2.BackColor = System.Drawing.Color.Green
        Me.Carta2G2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Carta2G2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Carta2G2.Location = New System.Drawing.Point(127, 369)
        Me.Carta2G2.Name = "Carta2G2"
        Me.Carta2G2.Size = New System.Drawing.Size(60, 75)
        Me.Carta2G2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Carta2G2.TabIndex = 13
        Me.Carta2G2.TabStop = False
        Me.Carta2G2.Visible = False
        '
        'Carta1G2
        '
        Me.Carta1G2.BackColor = System.Drawing.Color.Green
        Me.Carta1G2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Carta1G2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Carta1G2.Location = New System.Drawing.Point(61, 369)
        Me.Carta1G2.Name = "Carta1G2"
        Me.Carta1G2.Size = New System.Drawing.Size(60, 75)
        Me.Carta1G2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Carta1G2.TabIndex = 12
        Me.Carta1G2.TabStop = False
        Me.Carta1G2.Visible = False
        '
        'Carta2G1
        '
        Me.Carta2G1.BackColor = System.Drawing.Color.Green
        Me.Carta2G1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Carta2G1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Carta2G1.Location = New System.Drawing.Point(128, 450)
        Me.Carta2G1.Name = "Carta2G1"
        Me.Carta2G1.Size = New System.Drawing.Size(60, 75)
        Me.Carta2G1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Carta2G1.TabIndex = 11
        Me.Carta2G1.TabStop = False
        Me.Carta2G1.Visible = False
        '
        'Carta1G1
        '
        Me.Carta1G1.BackColor = System.Drawing.Color.Green
        Me.Carta1G1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Carta1G1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Carta1G1.Location = New System.Drawing.Point(61, 450)
        Me.Carta1G1.Name = "Carta1G1"
        Me.Carta1G1.Size = New System.Drawing.Size(60, 75)
        Me.Carta1G1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Carta1G1.TabIndex = 10
        Me.Carta1G1.TabStop = False
        Me.Carta1G1.Visible = False
        '
        'PICTav3
        '
        Me.PICTav3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PICTav3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PICTav3.Location = New System.Drawing.Point(482, 253)
        Me.PICTav3.Name = "PICTav3"
        Me.PICTav3.Size = New System.Drawing.Size(60, 75)
        Me.PICTav3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PICTav3.TabIndex = 105
        Me.PICTav3.TabStop = False
        '
        'PICTav4
        '
        Me.PICTav4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PICTav4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PICTav4.Location = New System.Drawing.Point(548, 253)
        Me.PICTav4.Name = "PICTav4"
        Me.PICTav4.Size = New System.Drawing.Size(60, 75)
        Me.PICTav4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PICTav4.TabIndex = 106
        Me.PICTav4.TabStop = False
        '
        'LBLSPiatto
        '
        Me.LBLSPiatto.AutoSize = True
        Me.LBLSPiatto.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLSPiatto.Location = New System.Drawing.Point(280, 228)
        Me.LBLSPiatto.Name = "LBLSPiatto"
        Me.LBLSPiatto.Size = New System.Drawing.Size(71, 22)
        Me.LBLSPiatto.TabIndex = 107
        Me.LBLSPiatto.Text = "Piatto:"
        '
        'LBLPiatto
        '
        Me.LBLPiatto.AutoSize = True
        Me.LBLPiatto.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLPiatto.Location = New System.Drawing.Point(350, 234)
        Me.LBLPiatto.Name = "LBLPiatto"
        Me.LBLPiatto.Size = New System.Drawing.Size(15, 16)
        Me.LBLPiatto.TabIndex = 109
        Me.LBLPiatto.Text = "0"
        '
        'CmdVedo
        '
        Me.CmdVedo.BackColor = System.Drawing.Color.Silver
        Me.CmdVedo.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdVedo.ForeColor = System.Drawing.Color.Black
        Me.CmdVedo.Location = New System.Drawing.Point(635, 397)
        Me.CmdVedo.Name = "CmdVedo"
        Me.CmdVedo.Size = New System.Drawing.Size(67, 31)
        Me.CmdVedo.TabIndex = 110
        Me.CmdVedo.Text = "Vedo"
        Me.CmdVedo.UseVisualStyleBackColor = False
        '
        'CMDGioco
        '
        Me.CMDGioco.BackColor = System.Drawing.Color.Silver
        Me.CMDGioco.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMDGioco.ForeColor = System.Drawing.Color.Black
        Me.CMDGioco.Location = New System.Drawing.Point(711, 397)
        Me.CMDGioco.Name = "CMDGioco"
        Me.CMDGioco.Size = New System.Drawing.Size(67, 31)
        Me.CMDGioco.TabIndex = 111
        Me.CMDGioco.Text = "Gioca"
        Me.CMDGioco.UseVisualStyleBackColor = False
        '
        'CMDLascia
        '
        Me.CMDLascia.BackColor = System.Drawing.Color.Silver
        Me.CMDLascia.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMDLascia.ForeColor = System.Drawing.Color.Black
        Me.CMDLascia.Location = New System.Drawing.Point(787, 397)
        Me.CMDLascia.Name = "CMDLascia"
        Me.CMDLascia.Size = New System.Drawing.Size(67, 31)
        Me.CMDLascia.TabIndex = 112
        Me.CMDLascia.Text = "Lascia"
        Me.CMDLascia.UseVisualStyleBackColor = False
        '
        'TXTPuntata
        '
        Me.TXTPuntata.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TXTPuntata.Location = New System.Drawing.Point(711, 439)
        Me.TXTPuntata.Name = "TXTPuntata"
        Me.TXTPuntata.Size = New System.Drawing.Size(67, 27)
        Me.TXTPuntata.TabIndex = 113
        Me.TXTPuntata.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PICMazziere
        '
        Me.PICMazziere.BackColor = System.Drawing.Color.Black
        Me.PICMazziere.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PICMazziere.Location = New System.Drawing.Point(12, 439)
        Me.PICMazziere.Name = "PICMazziere"
        Me.PICMazziere.Size = New System.Drawing.Size(10, 10)
        Me.PICMazziere.TabIndex = 114
        Me.PICMazziere.TabStop = False
        '
        'TimerPrimeDueCarte
        '
        Me.TimerPrimeDueCarte.Interval = 500
        '
        'LBLDecisioneGiocatore
        '
        Me.LBLDecisioneGiocatore.AutoSize = True
        Me.LBLDecisioneGiocatore.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLDecisioneGiocatore.Location = New System.Drawing.Point(12, 9)
        Me.LBLDecisioneGiocatore.Name = "LBLDecisioneGiocatore"
        Me.LBLDecisioneGiocatore.Size = New System.Drawing.Size(142, 42)
        Me.LBLDecisioneGiocatore.TabIndex = 115
        Me.LBLDecisioneGiocatore.Text = "Poker Texas all-in " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "In Bocca al lupo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'TimerCartaSingola
        '
        Me.TimerCartaSingola.Interval = 500
        '
        'CMDAumentaPuntata
        '
        Me.CMDAumentaPuntata.BackColor = System.Drawing.Color.Silver
        Me.CMDAumentaPuntata.Enabled = False
        Me.CMDAumentaPuntata.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMDAumentaPuntata.Location = New System.Drawing.Point(787, 439)
        Me.CMDAumentaPuntata.Name = "CMDAumentaPuntata"
        Me.CMDAumentaPuntata.Size = New System.Drawing.Size(33, 29)
        Me.CMDAumentaPuntata.TabIndex = 117
        Me.CMDAumentaPuntata.Text = "+"
        Me.CMDAumentaPuntata.UseVisualStyleBackColor = False
        '
        'CMDDiminuisciPuntata
        '
        Me.CMDDiminuisciPuntata.BackColor = System.Drawing.Color.Silver
        Me.CMDDiminuisciPuntata.Enabled = False
        Me.CMDDiminuisciPuntata.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMDDiminuisciPuntata.Location = New System.Drawing.Point(669, 437)
        Me.CMDDiminuisciPuntata.Name = "CMDDiminuisciPuntata"
        Me.CMDDiminuisciPuntata.Size = New System.Drawing.Size(33, 30)
        Me.CMDDiminuisciPuntata.TabIndex = 118
        Me.CMDDiminuisciPuntata.Text = "-"
        Me.CMDDiminuisciPuntata.UseVisualStyleBackColor = False
        '
        'LBLPuntata
        '
        Me.LBLPuntata.AutoSize = True
        Me.LBLPuntata.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLPuntata.Location = New System.Drawing.Point(12, 82)
        Me.LBLPuntata.Name = "LBLPuntata"
        Me.LBLPuntata.Size = New System.Drawing.Size(0, 21)
        Me.LBLPuntata.TabIndex = 119
        '
        'TimerRilancio
        '
        Me.TimerRilancio.Interval = 500
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(198, 359)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.Size = New System.Drawing.Size(146, 75)
        Me.TextBox1.TabIndex = 121
        Me.TextBox1.Visible = False
        '
        'Giocatore0
        '
        Me.Giocatore0.AutoSize = True
        Me.Giocatore0.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Giocatore0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Giocatore0.Location = New System.Drawing.Point(381, 437)
        Me.Giocatore0.Name = "Giocatore0"
        Me.Giocatore0.Size = New System.Drawing.Size(30, 20)
        Me.Giocatore0.TabIndex = 122
        Me.Giocatore0.Text = "G2"
        '
        'PICRetro
        '
        Me.PICRetro.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PICRetro.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PICRetro.Image = CType(resources.GetObject("PICRetro.Image"), System.Drawing.Image)
        Me.PICRetro.Location = New System.Drawing.Point(37, 416)
        Me.PICRetro.Name = "PICRetro"
        Me.PICRetro.Size = New System.Drawing.Size(60, 75)
        Me.PICRetro.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PICRetro.TabIndex = 123
        Me.PICRetro.TabStop = False
        Me.PICRetro.Visible = False
        '
        'PICRetroA
        '
        Me.PICRetroA.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PICRetroA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PICRetroA.Image = CType(resources.GetObject("PICRetroA.Image"), System.Drawing.Image)
        Me.PICRetroA.Location = New System.Drawing.Point(103, 416)
        Me.PICRetroA.Name = "PICRetroA"
        Me.PICRetroA.Size = New System.Drawing.Size(60, 75)
        Me.PICRetroA.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PICRetroA.TabIndex = 124
        Me.PICRetroA.TabStop = False
        Me.PICRetroA.Visible = False
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(915, 7)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox2.Size = New System.Drawing.Size(53, 456)
        Me.TextBox2.TabIndex = 125
        Me.TextBox2.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(194, 456)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(0, 21)
        Me.Label1.TabIndex = 126
        Me.Label1.Visible = False
        '
        'LBLScrittaMazz
        '
        Me.LBLScrittaMazz.AutoSize = True
        Me.LBLScrittaMazz.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLScrittaMazz.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LBLScrittaMazz.Location = New System.Drawing.Point(26, 436)
        Me.LBLScrittaMazz.Name = "LBLScrittaMazz"
        Me.LBLScrittaMazz.Size = New System.Drawing.Size(74, 20)
        Me.LBLScrittaMazz.TabIndex = 127
        Me.LBLScrittaMazz.Text = "Mazziere"
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(212, 456)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(100, 20)
        Me.TextBox3.TabIndex = 128
        Me.TextBox3.Visible = False
        '
        'Carte1
        '
        Me.Carte1.AutoSize = True
        Me.Carte1.Location = New System.Drawing.Point(930, 38)
        Me.Carte1.Name = "Carte1"
        Me.Carte1.Size = New System.Drawing.Size(38, 13)
        Me.Carte1.TabIndex = 129
        Me.Carte1.Text = "Carte1"
        '
        'Carte2
        '
        Me.Carte2.AutoSize = True
        Me.Carte2.Location = New System.Drawing.Point(930, 104)
        Me.Carte2.Name = "Carte2"
        Me.Carte2.Size = New System.Drawing.Size(38, 13)
        Me.Carte2.TabIndex = 130
        Me.Carte2.Text = "Carte2"
        '
        'Carte3
        '
        Me.Carte3.AutoSize = True
        Me.Carte3.Location = New System.Drawing.Point(930, 172)
        Me.Carte3.Name = "Carte3"
        Me.Carte3.Size = New System.Drawing.Size(38, 13)
        Me.Carte3.TabIndex = 131
        Me.Carte3.Text = "Carte3"
        '
        'Carte4
        '
        Me.Carte4.AutoSize = True
        Me.Carte4.Location = New System.Drawing.Point(930, 237)
        Me.Carte4.Name = "Carte4"
        Me.Carte4.Size = New System.Drawing.Size(38, 13)
        Me.Carte4.TabIndex = 132
        Me.Carte4.Text = "Carte4"
        Me.Carte4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Carte5
        '
        Me.Carte5.AutoSize = True
        Me.Carte5.Location = New System.Drawing.Point(930, 312)
        Me.Carte5.Name = "Carte5"
        Me.Carte5.Size = New System.Drawing.Size(38, 13)
        Me.Carte5.TabIndex = 133
        Me.Carte5.Text = "Carte5"
        '
        'Carte6
        '
        Me.Carte6.AutoSize = True
        Me.Carte6.Location = New System.Drawing.Point(930, 391)
        Me.Carte6.Name = "Carte6"
        Me.Carte6.Size = New System.Drawing.Size(38, 13)
        Me.Carte6.TabIndex = 134
        Me.Carte6.Text = "Carte6"
        '
        'PANSfondo
        '
        Me.PANSfondo.Controls.Add(Me.CMDNGiocatori6)
        Me.PANSfondo.Controls.Add(Me.CMDNGiocatori5)
        Me.PANSfondo.Controls.Add(Me.CMDNGiocatori4)
        Me.PANSfondo.Controls.Add(Me.CMDNGiocatori3)
        Me.PANSfondo.Controls.Add(Me.CMDNGiocatori2)
        Me.PANSfondo.Controls.Add(Me.CMDNGiocatori1)
        Me.PANSfondo.Controls.Add(Me.IMGSfondo)
        Me.PANSfondo.Location = New System.Drawing.Point(0, 0)
        Me.PANSfondo.Name = "PANSfondo"
        Me.PANSfondo.Size = New System.Drawing.Size(886, 515)
        Me.PANSfondo.TabIndex = 135
        '
        'CMDNGiocatori6
        '
        Me.CMDNGiocatori6.BackColor = System.Drawing.SystemColors.Control
        Me.CMDNGiocatori6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMDNGiocatori6.Location = New System.Drawing.Point(695, 444)
        Me.CMDNGiocatori6.Name = "CMDNGiocatori6"
        Me.CMDNGiocatori6.Size = New System.Drawing.Size(110, 28)
        Me.CMDNGiocatori6.TabIndex = 6
        Me.CMDNGiocatori6.Text = "6 Giocatori"
        Me.CMDNGiocatori6.UseVisualStyleBackColor = False
        '
        'CMDNGiocatori5
        '
        Me.CMDNGiocatori5.BackColor = System.Drawing.SystemColors.Control
        Me.CMDNGiocatori5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMDNGiocatori5.Location = New System.Drawing.Point(579, 444)
        Me.CMDNGiocatori5.Name = "CMDNGiocatori5"
        Me.CMDNGiocatori5.Size = New System.Drawing.Size(110, 28)
        Me.CMDNGiocatori5.TabIndex = 5
        Me.CMDNGiocatori5.Text = "5 Giocatori"
        Me.CMDNGiocatori5.UseVisualStyleBackColor = False
        '
        'CMDNGiocatori4
        '
        Me.CMDNGiocatori4.BackColor = System.Drawing.SystemColors.Control
        Me.CMDNGiocatori4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMDNGiocatori4.Location = New System.Drawing.Point(463, 444)
        Me.CMDNGiocatori4.Name = "CMDNGiocatori4"
        Me.CMDNGiocatori4.Size = New System.Drawing.Size(110, 28)
        Me.CMDNGiocatori4.TabIndex = 4
        Me.CMDNGiocatori4.Text = "4 Giocatori"
        Me.CMDNGiocatori4.UseVisualStyleBackColor = False
        '
        'CMDNGiocatori3
        '
        Me.CMDNGiocatori3.BackColor = System.Drawing.SystemColors.Control
        Me.CMDNGiocatori3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMDNGiocatori3.Location = New System.Drawing.Point(347, 444)
        Me.CMDNGiocatori3.Name = "CMDNGiocatori3"
        Me.CMDNGiocatori3.Size = New System.Drawing.Size(110, 28)
        Me.CMDNGiocatori3.TabIndex = 3
        Me.CMDNGiocatori3.Text = "3 Giocatori"
        Me.CMDNGiocatori3.UseVisualStyleBackColor = False
        '
        'CMDNGiocatori2
        '
        Me.CMDNGiocatori2.BackColor = System.Drawing.SystemColors.Control
        Me.CMDNGiocatori2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMDNGiocatori2.Location = New System.Drawing.Point(231, 444)
        Me.CMDNGiocatori2.Name = "CMDNGiocatori2"
        Me.CMDNGiocatori2.Size = New System.Drawing.Size(110, 28)
        Me.CMDNGiocatori2.TabIndex = 2
        Me.CMDNGiocatori2.Text = "2 Giocatori"
        Me.CMDNGiocatori2.UseVisualStyleBackColor = False
        '
        'CMDNGiocatori1
        '
        Me.CMDNGiocatori1.BackColor = System.Drawing.SystemColors.Control
        Me.CMDNGiocatori1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMDNGiocatori1.Location = New System.Drawing.Point(115, 444)
        Me.CMDNGiocatori1.Name = "CMDNGiocatori1"
        Me.CMDNGiocatori1.Size = New System.Drawing.Size(110, 28)
        Me.CMDNGiocatori1.TabIndex = 1
        Me.CMDNGiocatori1.Text = "1 Giocatore"
        Me.CMDNGiocatori1.UseVisualStyleBackColor = False
        '
        'IMGSfondo
        '
        Me.IMGSfondo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IMGSfondo.Image = CType(resources.GetObject("IMGSfondo.Image"), System.Drawing.Image)
        Me.IMGSfondo.Location = New System.Drawing.Point(12, 13)
        Me.IMGSfondo.Name = "IMGSfondo"
        Me.IMGSfondo.Size = New System.Drawing.Size(860, 418)
        Me.IMGSfondo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.IMGSfondo.TabIndex = 0
        Me.IMGSfondo.TabStop = False
        '
        'LBLCrediti
        '
        Me.LBLCrediti.AutoSize = True
        Me.LBLCrediti.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLCrediti.ForeColor = System.Drawing.Color.Blue
        Me.LBLCrediti.Location = New System.Drawing.Point(8, 457)
        Me.LBLCrediti.Name = "LBLCrediti"
        Me.LBLCrediti.Size = New System.Drawing.Size(57, 20)
        Me.LBLCrediti.TabIndex = 137
        Me.LBLCrediti.Text = "Crediti"
        '
        'LBLCrediti2
        '
        Me.LBLCrediti2.AutoSize = True
        Me.LBLCrediti2.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLCrediti2.ForeColor = System.Drawing.Color.Black
        Me.LBLCrediti2.Location = New System.Drawing.Point(71, 457)
        Me.LBLCrediti2.Name = "LBLCrediti2"
        Me.LBLCrediti2.Size = New System.Drawing.Size(188, 20)
        Me.LBLCrediti2.TabIndex = 138
        Me.LBLCrediti2.Text = "autore@mail.example"
        Me.LBLCrediti2.Visible = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Green
        Me.ClientSize = New System.Drawing.Size(885, 486)
        Me.Controls.Add(Me.PANSfondo)
        Me.Controls.Add(Me.Carte6)
        Me.Controls.Add(Me.Carte5)
        Me.Controls.Add(Me.Carte4)
        Me.Controls.Add(Me.Carte3)
        Me.Controls.Add(Me.Carte2)
        Me.Controls.Add(Me.Carte1)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.LBLScrittaMazz)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.PICRetroA)
        Me.Controls.Add(Me.PICRetro)
        Me.Controls.Add(Me.Giocatore0)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.LBLPuntata)
        Me.Controls.Add(Me.CMDDiminuisciPuntata)
        Me.Controls.Add(Me.CMDAumentaPuntata)
        Me.Controls.Add(Me.LBLDecisioneGiocatore)
        Me.Controls.Add(Me.TXTPuntata)
        Me.Controls.Add(Me.CMDLascia)
        Me.Controls.Add(Me.CMDGioco)
        Me.Controls.Add(Me.CmdVedo)
        Me.Controls.Add(Me.LBLPiatto)
        Me.Controls.Add(Me.LBLSPiatto)
        Me.Controls.Add(Me.PICTav4)
        Me.Controls.Add(Me.PICTav3)
        Me.Controls.Add(Me.PICKF)
        Me.Controls.Add(Me.PICKP)
        Me.Controls.Add(Me.PICKQ)
        Me.Controls.Add(Me.PICKC)
        Me.Controls.Add(Me.PICQF)
        Me.Controls.Add(Me.PICQP)
        Me.Controls.Add(Me.PICQQ)
        Me.Controls.Add(Me.PICQC)
        Me.Controls.Add(Me.PICJF)
        Me.Controls.Add(Me.PICJP)
        Me.Controls.Add(Me.PICJQ)
        Me.Controls.Add(Me.PICJC)
        Me.Controls.Add(Me.PICDF)
        Me.Controls.Add(Me.PICDP)
        Me.Controls.Add(Me.PICDQ)
        Me.Controls.Add(Me.PICDC)
        Me.Controls.Add(Me.PIC9F)
        Me.Controls.Add(Me.PIC9P)
        Me.Controls.Add(Me.PIC9Q)
        Me.Controls.Add(Me.PIC9C)
        Me.Controls.Add(Me.PIC8F)
        Me.Controls.Add(Me.PIC8P)
        Me.Controls.Add(Me.PIC8Q)
        Me.Controls.Add(Me.PIC8C)
        Me.Controls.Add(Me.PIC7F)
        Me.Controls.Add(Me.PIC7P)
        Me.Controls.Add(Me.PIC7Q)
        Me.Controls.Add(Me.PIC7C)
        Me.Controls.Add(Me.PIC6F)
        Me.Controls.Add(Me.PIC6P)
        Me.Controls.Add(Me.PIC6Q)
        Me.Controls.Add(Me.PIC6C)
        Me.Controls.Add(Me.PIC5F)
        Me.Controls.Add(Me.PIC5P)
        Me.Controls.Add(Me.PIC5Q)
        Me.Controls.Add(Me.PIC5C)
        Me.Controls.Add(Me.PIC4F)
        Me.Controls.Add(Me.PIC4P)
        Me.Controls.Add(Me.PIC4Q)
        Me.Controls.Add(Me.PIC4C)
        Me.Controls.Add(Me.PIC3F)
        Me.Controls.Add(Me.PIC3P)
        Me.Controls.Add(Me.PIC3Q)
        Me.Controls.Add(Me.PIC3C)
        Me.Controls.Add(Me.PIC2F)
        Me.Controls.Add(Me.PIC2P)
        Me.Controls.Add(Me.PIC2Q)
        Me.Controls.Add(Me.PIC2C)
        Me.Controls.Add(Me.PICAF)
        Me.Controls.Add(Me.PICAP)
        Me.Controls.Add(Me.PICAQ)
        Me.Controls.Add(Me.PICAC)
        Me.Controls.Add(Me.LBLSoldiG6)
        Me.Controls.Add(Me.LBLSoldiG5)
        Me.Controls.Add(Me.LBLSoldiG4)
        Me.Controls.Add(Me.LBLSoldiG3)
        Me.Controls.Add(Me.LBLSoldiG2)
        Me.Controls.Add(Me.LBLSoldiG1)
        Me.Controls.Add(Me.LBLSoldiG0)
        Me.Controls.Add(Me.SoldiG3)
        Me.Controls.Add(Me.SoldiG6)
        Me.Controls.Add(Me.SoldiG5)
        Me.Controls.Add(Me.SoldiG4)
        Me.Controls.Add(Me.SoldiG2)
        Me.Controls.Add(Me.SoldiG1)
        Me.Controls.Add(Me.SoldiG0)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.PICTav2)
        Me.Controls.Add(Me.PICTav1)
        Me.Controls.Add(Me.PICTav0)
        Me.Controls.Add(Me.Carta0G2)
        Me.Controls.Add(Me.Carta0G1)
        Me.Controls.Add(Me.LBLNomeGiocatore6)
        Me.Controls.Add(Me.LBLNomeGiocatore5)
        Me.Controls.Add(Me.LBLNomeGiocatore4)
        Me.Controls.Add(Me.LBLNomeGiocatore3)
        Me.Controls.Add(Me.LBLNomeGiocatore2)
        Me.Controls.Add(Me.LBLNomeGiocatore1)
        Me.Controls.Add(Me.LBLNomeGiocatore0)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.LBLMazziere)
        Me.Controls.Add(Me.Carta6G2)
        Me.Controls.Add(Me.Carta6G1)
        Me.Controls.Add(Me.Carta5G2)
        Me.Controls.Add(Me.Carta5G1)
        Me.Controls.Add(Me.Carta4G2)
        Me.Controls.Add(Me.Carta4G1)
        Me.Controls.Add(Me.Carta3G2)
        Me.Controls.Add(Me.Carta3G1)
        Me.Controls.Add(Me.Carta2G2)
        Me.Controls.Add(Me.Carta1G2)
        Me.Controls.Add(Me.Carta2G1)
        Me.Controls.Add(Me.Carta1G1)
        Me.Controls.Add(Me.Giocatore6)
        Me.Controls.Add(Me.Giocatore5)
        Me.Controls.Add(Me.Giocatore4)
        Me.Controls.Add(Me.Giocatore3)
        Me.Controls.Add(Me.Giocatore2)
        Me.Controls.Add(Me.CMDNuovaMano)
        Me.Controls.Add(Me.Giocatore1)
        Me.Controls.Add(Me.PICMazziere)
        Me.Controls.Add(Me.LBLCrediti2)
        Me.Controls.Add(Me.LBLCrediti)
        Me.Location = New System.Drawing.Point(900, 540)
        Me.MaximumSize = New System.Drawing.Size(893, 513)
        Me.MinimumSize = New System.Drawing.Size(893, 513)
        Me.Name = "Form1"
        Me.Text = "Poker from Texas "
        CType(Me.PICKF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PICKP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PICKQ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PICKC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PICQF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PICQP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PICQQ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PICQC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PICJF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PICJP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PICJQ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PICJC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PICDF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PICDP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PICDQ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PICDC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC9F, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC9P, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC9Q, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC9C, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC8F, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC8P, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC8Q, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC8C, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC7F, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC7P, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC7Q, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC7C, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC6F, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC6P, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC6Q, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC6C, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC5F, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC5P, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC5Q, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC5C, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC4F, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC4P, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC4Q, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC4C, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC3F, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC3P, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC3Q, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC3C, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC2F, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC2P, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC2Q, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PIC2C, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PICAF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PICAP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PICAQ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PICAC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PICTav2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PICTav1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PICTav0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Carta0G2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Carta0G1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Carta6G2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Carta6G1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Carta5G2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Carta5G1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Carta4G2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Carta4G1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Carta3G2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Carta3G1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Carta2G2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Carta1G2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Carta2G1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Carta1G1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PICTav3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PICTav4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PICMazziere, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PICRetro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PICRetroA, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PANSfondo.ResumeLayout(False)
        CType(Me.IMGSfondo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class
End Namespace
