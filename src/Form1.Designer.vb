<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.BJlbl = New System.Windows.Forms.Label()
        Me.PromptLbl = New System.Windows.Forms.Label()
        Me.Title = New System.Windows.Forms.Label()
        Me.HomePB = New System.Windows.Forms.PictureBox()
        Me.BJpb = New System.Windows.Forms.PictureBox()
        Me.CardList = New System.Windows.Forms.ImageList(Me.components)
        Me.card4 = New System.Windows.Forms.PictureBox()
        Me.card2 = New System.Windows.Forms.PictureBox()
        Me.card3 = New System.Windows.Forms.PictureBox()
        Me.card1 = New System.Windows.Forms.PictureBox()
        Me.card5 = New System.Windows.Forms.PictureBox()
        Me.Dealbtn = New System.Windows.Forms.Button()
        Me.Quitbtn = New System.Windows.Forms.Button()
        Me.Deck = New System.Windows.Forms.PictureBox()
        Me.Dealer5 = New System.Windows.Forms.PictureBox()
        Me.Dealer4 = New System.Windows.Forms.PictureBox()
        Me.Dealer3 = New System.Windows.Forms.PictureBox()
        Me.Dealer2 = New System.Windows.Forms.PictureBox()
        Me.Dealer1 = New System.Windows.Forms.PictureBox()
        Me.Standbtn = New System.Windows.Forms.Button()
        Me.Hitbtn = New System.Windows.Forms.Button()
        Me.Scorelbl = New System.Windows.Forms.Label()
        Me.Bettxt = New System.Windows.Forms.TextBox()
        Me.Moneylbl = New System.Windows.Forms.Label()
        Me.DealerLbl = New System.Windows.Forms.Label()
        Me.SlotPB = New System.Windows.Forms.PictureBox()
        Me.SlotsLbl = New System.Windows.Forms.Label()
        Me.RollBtn = New System.Windows.Forms.Button()
        Me.Quit2Btn = New System.Windows.Forms.Button()
        Me.SlotList = New System.Windows.Forms.ImageList(Me.components)
        Me.SlotPB1 = New System.Windows.Forms.PictureBox()
        Me.SlotPB2 = New System.Windows.Forms.PictureBox()
        Me.SlotPB3 = New System.Windows.Forms.PictureBox()
        Me.HighLow = New System.Windows.Forms.Label()
        Me.Deal3 = New System.Windows.Forms.Button()
        Me.Quit3 = New System.Windows.Forms.Button()
        Me.HighBtn = New System.Windows.Forms.Button()
        Me.LowBtn = New System.Windows.Forms.Button()
        Me.baccaratbtn = New System.Windows.Forms.Label()
        Me.quit4 = New System.Windows.Forms.Button()
        Me.PlayerBtn = New System.Windows.Forms.Button()
        Me.Hit2 = New System.Windows.Forms.Button()
        Me.DealerBtn = New System.Windows.Forms.Button()
        Me.ResultLbl = New System.Windows.Forms.Label()
        CType(Me.HomePB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BJpb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.card4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.card2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.card3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.card1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.card5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Deck, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dealer5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dealer4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dealer3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dealer2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dealer1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SlotPB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SlotPB1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SlotPB2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SlotPB3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BJlbl
        '
        Me.BJlbl.AutoSize = True
        Me.BJlbl.Font = New System.Drawing.Font("Modern No. 20", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BJlbl.Location = New System.Drawing.Point(323, 125)
        Me.BJlbl.Name = "BJlbl"
        Me.BJlbl.Size = New System.Drawing.Size(100, 22)
        Me.BJlbl.TabIndex = 2
        Me.BJlbl.Text = "Black Jack"
        '
        'PromptLbl
        '
        Me.PromptLbl.AutoSize = True
        Me.PromptLbl.Font = New System.Drawing.Font("Modern No. 20", 16.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PromptLbl.Location = New System.Drawing.Point(207, 54)
        Me.PromptLbl.Name = "PromptLbl"
        Me.PromptLbl.Size = New System.Drawing.Size(334, 30)
        Me.PromptLbl.TabIndex = 1
        Me.PromptLbl.Text = "Please Select a Game to play"
        '
        'Title
        '
        Me.Title.AutoSize = True
        Me.Title.Font = New System.Drawing.Font("Modern No. 20", 25.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Title.Location = New System.Drawing.Point(232, 9)
        Me.Title.Name = "Title"
        Me.Title.Size = New System.Drawing.Size(284, 45)
        Me.Title.TabIndex = 0
        Me.Title.Text = "Marlin Casino"
        Me.Title.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'HomePB
        '
        Me.HomePB.Image = CType(resources.GetObject("HomePB.Image"), System.Drawing.Image)
        Me.HomePB.Location = New System.Drawing.Point(-13, -13)
        Me.HomePB.Name = "HomePB"
        Me.HomePB.Size = New System.Drawing.Size(862, 484)
        Me.HomePB.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.HomePB.TabIndex = 4
        Me.HomePB.TabStop = False
        '
        'BJpb
        '
        Me.BJpb.Image = CType(resources.GetObject("BJpb.Image"), System.Drawing.Image)
        Me.BJpb.Location = New System.Drawing.Point(-36, -38)
        Me.BJpb.Name = "BJpb"
        Me.BJpb.Size = New System.Drawing.Size(963, 566)
        Me.BJpb.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.BJpb.TabIndex = 5
        Me.BJpb.TabStop = False
        '
        'CardList
        '
        Me.CardList.ImageStream = CType(resources.GetObject("CardList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.CardList.TransparentColor = System.Drawing.Color.Transparent
        Me.CardList.Images.SetKeyName(0, "AC.png")
        Me.CardList.Images.SetKeyName(1, "AD.png")
        Me.CardList.Images.SetKeyName(2, "AH.png")
        Me.CardList.Images.SetKeyName(3, "AS.png")
        Me.CardList.Images.SetKeyName(4, "2C.png")
        Me.CardList.Images.SetKeyName(5, "2D.png")
        Me.CardList.Images.SetKeyName(6, "2H.png")
        Me.CardList.Images.SetKeyName(7, "2S.png")
        Me.CardList.Images.SetKeyName(8, "3C.png")
        Me.CardList.Images.SetKeyName(9, "3D.png")
        Me.CardList.Images.SetKeyName(10, "3H.png")
        Me.CardList.Images.SetKeyName(11, "3S.png")
        Me.CardList.Images.SetKeyName(12, "4C.png")
        Me.CardList.Images.SetKeyName(13, "4D.png")
        Me.CardList.Images.SetKeyName(14, "4H.png")
        Me.CardList.Images.SetKeyName(15, "4S.png")
        Me.CardList.Images.SetKeyName(16, "5C.png")
        Me.CardList.Images.SetKeyName(17, "5D.png")
        Me.CardList.Images.SetKeyName(18, "5H.png")
        Me.CardList.Images.SetKeyName(19, "5S.png")
        Me.CardList.Images.SetKeyName(20, "6C.png")
        Me.CardList.Images.SetKeyName(21, "6D.png")
        Me.CardList.Images.SetKeyName(22, "6H.png")
        Me.CardList.Images.SetKeyName(23, "6S.png")
        Me.CardList.Images.SetKeyName(24, "7C.png")
        Me.CardList.Images.SetKeyName(25, "7D.png")
        Me.CardList.Images.SetKeyName(26, "7H.png")
        Me.CardList.Images.SetKeyName(27, "7S.png")
        Me.CardList.Images.SetKeyName(28, "8C.png")
        Me.CardList.Images.SetKeyName(29, "8D.png")
        Me.CardList.Images.SetKeyName(30, "8H.png")
        Me.CardList.Images.SetKeyName(31, "8S.png")
        Me.CardList.Images.SetKeyName(32, "9C.png")
        Me.CardList.Images.SetKeyName(33, "9D.png")
        Me.CardList.Images.SetKeyName(34, "9H.png")
        Me.CardList.Images.SetKeyName(35, "9S.png")
        Me.CardList.Images.SetKeyName(36, "10C.png")
        Me.CardList.Images.SetKeyName(37, "10D.png")
        Me.CardList.Images.SetKeyName(38, "10H.png")
        Me.CardList.Images.SetKeyName(39, "10S.png")
        Me.CardList.Images.SetKeyName(40, "JC.png")
        Me.CardList.Images.SetKeyName(41, "JD.png")
        Me.CardList.Images.SetKeyName(42, "JH.png")
        Me.CardList.Images.SetKeyName(43, "JS.png")
        Me.CardList.Images.SetKeyName(44, "QC.png")
        Me.CardList.Images.SetKeyName(45, "QD.png")
        Me.CardList.Images.SetKeyName(46, "QH.png")
        Me.CardList.Images.SetKeyName(47, "QS.png")
        Me.CardList.Images.SetKeyName(48, "KC.png")
        Me.CardList.Images.SetKeyName(49, "KD.png")
        Me.CardList.Images.SetKeyName(50, "KH.png")
        Me.CardList.Images.SetKeyName(51, "KS.png")
        '
        'card4
        '
        Me.card4.Location = New System.Drawing.Point(236, 289)
        Me.card4.Name = "card4"
        Me.card4.Size = New System.Drawing.Size(96, 120)
        Me.card4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.card4.TabIndex = 6
        Me.card4.TabStop = False
        '
        'card2
        '
        Me.card2.Location = New System.Drawing.Point(440, 289)
        Me.card2.Name = "card2"
        Me.card2.Size = New System.Drawing.Size(96, 120)
        Me.card2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.card2.TabIndex = 7
        Me.card2.TabStop = False
        '
        'card3
        '
        Me.card3.Location = New System.Drawing.Point(338, 289)
        Me.card3.Name = "card3"
        Me.card3.Size = New System.Drawing.Size(96, 120)
        Me.card3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.card3.TabIndex = 8
        Me.card3.TabStop = False
        '
        'card1
        '
        Me.card1.Location = New System.Drawing.Point(542, 289)
        Me.card1.Name = "card1"
        Me.card1.Size = New System.Drawing.Size(96, 120)
        Me.card1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.card1.TabIndex = 9
        Me.card1.TabStop = False
        '
        'card5
        '
        Me.card5.Location = New System.Drawing.Point(134, 289)
        Me.card5.Name = "card5"
        Me.card5.Size = New System.Drawing.Size(96, 120)
        Me.card5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.card5.TabIndex = 10
        Me.card5.TabStop = False
        '
        'Dealbtn
        '
        Me.Dealbtn.Location = New System.Drawing.Point(710, 125)
        Me.Dealbtn.Name = "Dealbtn"
        Me.Dealbtn.Size = New System.Drawing.Size(75, 23)
        Me.Dealbtn.TabIndex = 11
        Me.Dealbtn.Text = "Deal"
        Me.Dealbtn.UseVisualStyleBackColor = True
        '
        'Quitbtn
        '
        Me.Quitbtn.Location = New System.Drawing.Point(710, 367)
        Me.Quitbtn.Name = "Quitbtn"
        Me.Quitbtn.Size = New System.Drawing.Size(75, 23)
        Me.Quitbtn.TabIndex = 13
        Me.Quitbtn.Text = "Quit"
        Me.Quitbtn.UseVisualStyleBackColor = True
        '
        'Deck
        '
        Me.Deck.Image = CType(resources.GetObject("Deck.Image"), System.Drawing.Image)
        Me.Deck.Location = New System.Drawing.Point(710, 156)
        Me.Deck.Name = "Deck"
        Me.Deck.Size = New System.Drawing.Size(100, 120)
        Me.Deck.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Deck.TabIndex = 14
        Me.Deck.TabStop = False
        '
        'Dealer5
        '
        Me.Dealer5.Location = New System.Drawing.Point(134, 12)
        Me.Dealer5.Name = "Dealer5"
        Me.Dealer5.Size = New System.Drawing.Size(96, 120)
        Me.Dealer5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Dealer5.TabIndex = 19
        Me.Dealer5.TabStop = False
        '
        'Dealer4
        '
        Me.Dealer4.Location = New System.Drawing.Point(236, 12)
        Me.Dealer4.Name = "Dealer4"
        Me.Dealer4.Size = New System.Drawing.Size(96, 120)
        Me.Dealer4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Dealer4.TabIndex = 15
        Me.Dealer4.TabStop = False
        '
        'Dealer3
        '
        Me.Dealer3.Location = New System.Drawing.Point(338, 12)
        Me.Dealer3.Name = "Dealer3"
        Me.Dealer3.Size = New System.Drawing.Size(96, 120)
        Me.Dealer3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Dealer3.TabIndex = 17
        Me.Dealer3.TabStop = False
        '
        'Dealer2
        '
        Me.Dealer2.Location = New System.Drawing.Point(440, 12)
        Me.Dealer2.Name = "Dealer2"
        Me.Dealer2.Size = New System.Drawing.Size(96, 120)
        Me.Dealer2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Dealer2.TabIndex = 16
        Me.Dealer2.TabStop = False
        '
        'Dealer1
        '
        Me.Dealer1.Location = New System.Drawing.Point(542, 12)
        Me.Dealer1.Name = "Dealer1"
        Me.Dealer1.Size = New System.Drawing.Size(96, 120)
        Me.Dealer1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Dealer1.TabIndex = 18
        Me.Dealer1.TabStop = False
        '
        'Standbtn
        '
        Me.Standbtn.Location = New System.Drawing.Point(440, 231)
        Me.Standbtn.Name = "Standbtn"
        Me.Standbtn.Size = New System.Drawing.Size(75, 23)
        Me.Standbtn.TabIndex = 20
        Me.Standbtn.Text = "Stand"
        Me.Standbtn.UseVisualStyleBackColor = True
        '
        'Hitbtn
        '
        Me.Hitbtn.Location = New System.Drawing.Point(236, 231)
        Me.Hitbtn.Name = "Hitbtn"
        Me.Hitbtn.Size = New System.Drawing.Size(75, 23)
        Me.Hitbtn.TabIndex = 21
        Me.Hitbtn.Text = "Hit"
        Me.Hitbtn.UseVisualStyleBackColor = True
        '
        'Scorelbl
        '
        Me.Scorelbl.Location = New System.Drawing.Point(12, 338)
        Me.Scorelbl.Name = "Scorelbl"
        Me.Scorelbl.Size = New System.Drawing.Size(100, 23)
        Me.Scorelbl.TabIndex = 22
        '
        'Bettxt
        '
        Me.Bettxt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Bettxt.Location = New System.Drawing.Point(644, 185)
        Me.Bettxt.Name = "Bettxt"
        Me.Bettxt.Size = New System.Drawing.Size(60, 22)
        Me.Bettxt.TabIndex = 23
        '
        'Moneylbl
        '
        Me.Moneylbl.AutoSize = True
        Me.Moneylbl.Location = New System.Drawing.Point(13, 13)
        Me.Moneylbl.Name = "Moneylbl"
        Me.Moneylbl.Size = New System.Drawing.Size(51, 17)
        Me.Moneylbl.TabIndex = 24
        Me.Moneylbl.Text = "Label1"
        '
        'DealerLbl
        '
        Me.DealerLbl.Location = New System.Drawing.Point(12, 74)
        Me.DealerLbl.Name = "DealerLbl"
        Me.DealerLbl.Size = New System.Drawing.Size(100, 23)
        Me.DealerLbl.TabIndex = 25
        '
        'SlotPB
        '
        Me.SlotPB.Image = CType(resources.GetObject("SlotPB.Image"), System.Drawing.Image)
        Me.SlotPB.Location = New System.Drawing.Point(-3, -11)
        Me.SlotPB.Name = "SlotPB"
        Me.SlotPB.Size = New System.Drawing.Size(836, 460)
        Me.SlotPB.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.SlotPB.TabIndex = 26
        Me.SlotPB.TabStop = False
        '
        'SlotsLbl
        '
        Me.SlotsLbl.AutoSize = True
        Me.SlotsLbl.Font = New System.Drawing.Font("Modern No. 20", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SlotsLbl.Location = New System.Drawing.Point(323, 156)
        Me.SlotsLbl.Name = "SlotsLbl"
        Me.SlotsLbl.Size = New System.Drawing.Size(49, 22)
        Me.SlotsLbl.TabIndex = 27
        Me.SlotsLbl.Text = "Slots"
        '
        'RollBtn
        '
        Me.RollBtn.BackColor = System.Drawing.Color.DarkOrange
        Me.RollBtn.Location = New System.Drawing.Point(745, 184)
        Me.RollBtn.Name = "RollBtn"
        Me.RollBtn.Size = New System.Drawing.Size(75, 23)
        Me.RollBtn.TabIndex = 28
        Me.RollBtn.Text = "Roll"
        Me.RollBtn.UseVisualStyleBackColor = False
        '
        'Quit2Btn
        '
        Me.Quit2Btn.BackColor = System.Drawing.Color.DarkOrange
        Me.Quit2Btn.Location = New System.Drawing.Point(745, 213)
        Me.Quit2Btn.Name = "Quit2Btn"
        Me.Quit2Btn.Size = New System.Drawing.Size(75, 23)
        Me.Quit2Btn.TabIndex = 29
        Me.Quit2Btn.Text = "Quit"
        Me.Quit2Btn.UseVisualStyleBackColor = False
        '
        'SlotList
        '
        Me.SlotList.ImageStream = CType(resources.GetObject("SlotList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.SlotList.TransparentColor = System.Drawing.Color.Transparent
        Me.SlotList.Images.SetKeyName(0, "SlotCherry.png")
        Me.SlotList.Images.SetKeyName(1, "SlotGrape.jpg")
        Me.SlotList.Images.SetKeyName(2, "SlotOrange.jpg")
        Me.SlotList.Images.SetKeyName(3, "SlotSeven.png")
        Me.SlotList.Images.SetKeyName(4, "SlotsLemon.png")
        '
        'SlotPB1
        '
        Me.SlotPB1.Location = New System.Drawing.Point(134, 153)
        Me.SlotPB1.Name = "SlotPB1"
        Me.SlotPB1.Size = New System.Drawing.Size(100, 145)
        Me.SlotPB1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.SlotPB1.TabIndex = 30
        Me.SlotPB1.TabStop = False
        '
        'SlotPB2
        '
        Me.SlotPB2.Location = New System.Drawing.Point(362, 153)
        Me.SlotPB2.Name = "SlotPB2"
        Me.SlotPB2.Size = New System.Drawing.Size(100, 145)
        Me.SlotPB2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.SlotPB2.TabIndex = 31
        Me.SlotPB2.TabStop = False
        '
        'SlotPB3
        '
        Me.SlotPB3.Location = New System.Drawing.Point(583, 153)
        Me.SlotPB3.Name = "SlotPB3"
        Me.SlotPB3.Size = New System.Drawing.Size(100, 145)
        Me.SlotPB3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.SlotPB3.TabIndex = 32
        Me.SlotPB3.TabStop = False
        '
        'HighLow
        '
        Me.HighLow.AutoSize = True
        Me.HighLow.Font = New System.Drawing.Font("Modern No. 20", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HighLow.Location = New System.Drawing.Point(323, 185)
        Me.HighLow.Name = "HighLow"
        Me.HighLow.Size = New System.Drawing.Size(93, 22)
        Me.HighLow.TabIndex = 33
        Me.HighLow.Text = "High Low"
        '
        'Deal3
        '
        Me.Deal3.Location = New System.Drawing.Point(710, 125)
        Me.Deal3.Name = "Deal3"
        Me.Deal3.Size = New System.Drawing.Size(75, 23)
        Me.Deal3.TabIndex = 34
        Me.Deal3.Text = "Deal"
        Me.Deal3.UseVisualStyleBackColor = True
        '
        'Quit3
        '
        Me.Quit3.Location = New System.Drawing.Point(710, 367)
        Me.Quit3.Name = "Quit3"
        Me.Quit3.Size = New System.Drawing.Size(75, 23)
        Me.Quit3.TabIndex = 35
        Me.Quit3.Text = "Quit"
        Me.Quit3.UseVisualStyleBackColor = True
        '
        'HighBtn
        '
        Me.HighBtn.Location = New System.Drawing.Point(468, 184)
        Me.HighBtn.Name = "HighBtn"
        Me.HighBtn.Size = New System.Drawing.Size(75, 23)
        Me.HighBtn.TabIndex = 36
        Me.HighBtn.Text = "High"
        Me.HighBtn.UseVisualStyleBackColor = True
        '
        'LowBtn
        '
        Me.LowBtn.Location = New System.Drawing.Point(468, 213)
        Me.LowBtn.Name = "LowBtn"
        Me.LowBtn.Size = New System.Drawing.Size(75, 23)
        Me.LowBtn.TabIndex = 37
        Me.LowBtn.Text = "Low"
        Me.LowBtn.UseVisualStyleBackColor = True
        '
        'baccaratbtn
        '
        Me.baccaratbtn.AutoSize = True
        Me.baccaratbtn.Font = New System.Drawing.Font("Modern No. 20", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.baccaratbtn.Location = New System.Drawing.Point(323, 214)
        Me.baccaratbtn.Name = "baccaratbtn"
        Me.baccaratbtn.Size = New System.Drawing.Size(81, 22)
        Me.baccaratbtn.TabIndex = 38
        Me.baccaratbtn.Text = "Baccarat"
        '
        'quit4
        '
        Me.quit4.Location = New System.Drawing.Point(710, 367)
        Me.quit4.Name = "quit4"
        Me.quit4.Size = New System.Drawing.Size(75, 23)
        Me.quit4.TabIndex = 39
        Me.quit4.Text = "Quit"
        Me.quit4.UseVisualStyleBackColor = True
        '
        'PlayerBtn
        '
        Me.PlayerBtn.Location = New System.Drawing.Point(710, 124)
        Me.PlayerBtn.Name = "PlayerBtn"
        Me.PlayerBtn.Size = New System.Drawing.Size(75, 23)
        Me.PlayerBtn.TabIndex = 40
        Me.PlayerBtn.Text = "Player"
        Me.PlayerBtn.UseVisualStyleBackColor = True
        '
        'Hit2
        '
        Me.Hit2.Location = New System.Drawing.Point(348, 231)
        Me.Hit2.Name = "Hit2"
        Me.Hit2.Size = New System.Drawing.Size(75, 23)
        Me.Hit2.TabIndex = 41
        Me.Hit2.Text = "Hit"
        Me.Hit2.UseVisualStyleBackColor = True
        '
        'DealerBtn
        '
        Me.DealerBtn.Location = New System.Drawing.Point(710, 95)
        Me.DealerBtn.Name = "DealerBtn"
        Me.DealerBtn.Size = New System.Drawing.Size(75, 23)
        Me.DealerBtn.TabIndex = 42
        Me.DealerBtn.Text = "Dealer"
        Me.DealerBtn.UseVisualStyleBackColor = True
        '
        'ResultLbl
        '
        Me.ResultLbl.Location = New System.Drawing.Point(15, 416)
        Me.ResultLbl.Name = "ResultLbl"
        Me.ResultLbl.Size = New System.Drawing.Size(770, 25)
        Me.ResultLbl.TabIndex = 43
        Me.ResultLbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(832, 450)
        Me.Controls.Add(Me.ResultLbl)
        Me.Controls.Add(Me.DealerBtn)
        Me.Controls.Add(Me.Hit2)
        Me.Controls.Add(Me.PlayerBtn)
        Me.Controls.Add(Me.quit4)
        Me.Controls.Add(Me.LowBtn)
        Me.Controls.Add(Me.HighBtn)
        Me.Controls.Add(Me.Quit3)
        Me.Controls.Add(Me.Deal3)
        Me.Controls.Add(Me.SlotPB3)
        Me.Controls.Add(Me.SlotPB2)
        Me.Controls.Add(Me.SlotPB1)
        Me.Controls.Add(Me.Quit2Btn)
        Me.Controls.Add(Me.RollBtn)
        Me.Controls.Add(Me.Moneylbl)
        Me.Controls.Add(Me.SlotsLbl)
        Me.Controls.Add(Me.DealerLbl)
        Me.Controls.Add(Me.Bettxt)
        Me.Controls.Add(Me.Scorelbl)
        Me.Controls.Add(Me.Hitbtn)
        Me.Controls.Add(Me.Standbtn)
        Me.Controls.Add(Me.Dealer5)
        Me.Controls.Add(Me.Dealer4)
        Me.Controls.Add(Me.Dealer3)
        Me.Controls.Add(Me.Dealer2)
        Me.Controls.Add(Me.Dealer1)
        Me.Controls.Add(Me.card5)
        Me.Controls.Add(Me.card4)
        Me.Controls.Add(Me.card3)
        Me.Controls.Add(Me.card2)
        Me.Controls.Add(Me.card1)
        Me.Controls.Add(Me.Deck)
        Me.Controls.Add(Me.Quitbtn)
        Me.Controls.Add(Me.Dealbtn)
        Me.Controls.Add(Me.Title)
        Me.Controls.Add(Me.PromptLbl)
        Me.Controls.Add(Me.BJlbl)
        Me.Controls.Add(Me.HighLow)
        Me.Controls.Add(Me.baccaratbtn)
        Me.Controls.Add(Me.BJpb)
        Me.Controls.Add(Me.HomePB)
        Me.Controls.Add(Me.SlotPB)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        CType(Me.HomePB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BJpb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.card4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.card2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.card3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.card1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.card5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Deck, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dealer5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dealer4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dealer3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dealer2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dealer1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SlotPB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SlotPB1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SlotPB2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SlotPB3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BJlbl As Label
    Friend WithEvents PromptLbl As Label
    Friend WithEvents Title As Label
    Friend WithEvents HomePB As PictureBox
    Friend WithEvents BJpb As PictureBox
    Friend WithEvents CardList As ImageList
    Friend WithEvents card4 As PictureBox
    Friend WithEvents card2 As PictureBox
    Friend WithEvents card3 As PictureBox
    Friend WithEvents card1 As PictureBox
    Friend WithEvents card5 As PictureBox
    Friend WithEvents Dealbtn As Button
    Friend WithEvents Quitbtn As Button
    Friend WithEvents Deck As PictureBox
    Friend WithEvents Dealer5 As PictureBox
    Friend WithEvents Dealer4 As PictureBox
    Friend WithEvents Dealer3 As PictureBox
    Friend WithEvents Dealer2 As PictureBox
    Friend WithEvents Dealer1 As PictureBox
    Friend WithEvents Standbtn As Button
    Friend WithEvents Hitbtn As Button
    Friend WithEvents Scorelbl As Label
    Friend WithEvents Bettxt As TextBox
    Friend WithEvents Moneylbl As Label
    Friend WithEvents DealerLbl As Label
    Friend WithEvents SlotPB As PictureBox
    Friend WithEvents SlotsLbl As Label
    Friend WithEvents RollBtn As Button
    Friend WithEvents Quit2Btn As Button
    Friend WithEvents SlotList As ImageList
    Friend WithEvents SlotPB1 As PictureBox
    Friend WithEvents SlotPB2 As PictureBox
    Friend WithEvents SlotPB3 As PictureBox
    Friend WithEvents HighLow As Label
    Friend WithEvents Deal3 As Button
    Friend WithEvents Quit3 As Button
    Friend WithEvents HighBtn As Button
    Friend WithEvents LowBtn As Button
    Friend WithEvents baccaratbtn As Label
    Friend WithEvents quit4 As Button
    Friend WithEvents PlayerBtn As Button
    Friend WithEvents Hit2 As Button
    Friend WithEvents DealerBtn As Button
    Friend WithEvents ResultLbl As Label
End Class
