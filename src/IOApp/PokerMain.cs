/*
 * Runs a poker tournament from one Windows form with three tabs: setup figures and payout
 * percentages, an editable list of blind levels, and a once-a-second clock. Most running state is
 * kept as label text (players left, re-buy and add-on counts, clock values), and handlers parse it
 * back with Convert or TryParse, so those label formats must stay as the code writes them.
 * calculatePrizePool is the shared recompute that setters and button handlers call after each
 * change, and it reads the payout percentages straight from the text boxes. Blind levels live in
 * the static blindsAL list, are mirrored row for row into lstBlinds, and the whole file is
 * rewritten after every insert, edit or delete. The timer reads the current and next levels from
 * lstBlinds using the 1-based currentLevel.
 */
using System;
using System.IO;
using System.Text;
using System.Drawing;
using System.Collections;
using System.ComponentModel;
using System.Windows.Forms;
using System.Media;

namespace IOApp
{
	/// <summary>
	/// Main tournament form.
	/// </summary>
	public class PokerMain : System.Windows.Forms.Form
	{
		/// <summary>
		/// Container created in InitializeComponent; timerPoker is registered with it, so disposing
		/// the container also disposes the timer.
		/// </summary>
		private System.ComponentModel.IContainer components;
		private System.Windows.Forms.TabControl tabMain;
		private System.Windows.Forms.TabPage tabBasicSetup;
		private System.Windows.Forms.Label label1;
		private System.Windows.Forms.TextBox txtNumOfPlayers;
		private System.Windows.Forms.TextBox txtBuyIn;
		private System.Windows.Forms.Label label2;
		private System.Windows.Forms.Button btnStart;
		private System.Windows.Forms.TabPage tabBlinds;
		private System.Windows.Forms.Button btnInsertItem;
		/// <summary>
		/// Shows blindsAL one row per entry in the same order, so a row index here is also an index
		/// into blindsAL; setPokerTimerValues reads level data from these rows.
		/// </summary>
		public System.Windows.Forms.ListView lstBlinds;
		private System.Windows.Forms.ColumnHeader smallBlind;
		private System.Windows.Forms.ColumnHeader bigBlind;
		private System.Windows.Forms.ColumnHeader time;
		private System.Windows.Forms.Button btnDeleteItem;
		private System.Windows.Forms.Button btnEditItem;
		private System.Windows.Forms.TabPage tabTimer;
		/// <summary>
		/// Set to a 1000 ms interval; each Tick advances every clock on the Timer tab. It is
		/// enabled only by btnStart_Click.
		/// </summary>
		private System.Windows.Forms.Timer timerPoker;
		private System.Windows.Forms.Label label3;
		private System.Windows.Forms.Label label4;
		/// <summary>
		/// Holds the level countdown as H:MM:SS text that each tick parses and rewrites; while
		/// paused it counts break time upward instead.
		/// </summary>
		private System.Windows.Forms.Label labTimeRemaining;
		private System.Windows.Forms.Label labTotalTimeLabel;
		private System.Windows.Forms.Label labNextBlinds;
		private System.Windows.Forms.Label labCurrentBlinds;
		private System.Windows.Forms.Button btnPrevLevel;
		private System.Windows.Forms.Button btnNextLevel;
		private System.Windows.Forms.Button btnPause;
		private System.Windows.Forms.Label labTotalTime;
		private System.Windows.Forms.Label label7;
		private System.Windows.Forms.SplitContainer splitContainer1;
		private System.Windows.Forms.Panel panel1;
		private System.Windows.Forms.Label label5;
		private System.Windows.Forms.TextBox txtPrizePool;
		private System.Windows.Forms.GroupBox groupBox1;
		private System.Windows.Forms.Label label6;
		private System.Windows.Forms.TextBox txt1stPay;
		private System.Windows.Forms.TextBox txt1stPer;
		private System.Windows.Forms.Label label9;
		private System.Windows.Forms.Label label8;
		private System.Windows.Forms.Label label17;
		private System.Windows.Forms.Label label16;
		private System.Windows.Forms.Label label15;
		private System.Windows.Forms.Label label14;
		private System.Windows.Forms.Label label13;
		private System.Windows.Forms.Label label12;
		private System.Windows.Forms.Label label11;
		private System.Windows.Forms.Label label10;
		private System.Windows.Forms.TextBox txt7thPer;
		private System.Windows.Forms.TextBox txt6thPer;
		private System.Windows.Forms.TextBox txt5thPer;
		private System.Windows.Forms.TextBox txt4thPer;
		private System.Windows.Forms.TextBox txt3rdPer;
		private System.Windows.Forms.TextBox txt2ndPer;
		private System.Windows.Forms.TextBox txt9thPer;
		private System.Windows.Forms.TextBox txt8thPer;
		private System.Windows.Forms.TextBox txt2ndPay;
		private System.Windows.Forms.Label label18;
		private System.Windows.Forms.TextBox txt9thPay;
		private System.Windows.Forms.TextBox txt8thPay;
		private System.Windows.Forms.TextBox txt7thPay;
		private System.Windows.Forms.TextBox txt6thPay;
		private System.Windows.Forms.TextBox txt5thPay;
		private System.Windows.Forms.TextBox txt4thPay;
		private System.Windows.Forms.TextBox txt3rdPay;
		private System.Windows.Forms.TextBox txtTotPay;
		private System.Windows.Forms.TextBox txtTotPer;
		private System.Windows.Forms.GroupBox groupBox2;
		private System.Windows.Forms.Label label19;
		private System.Windows.Forms.TextBox txtDonated;
		private System.Windows.Forms.Label label21;
		private System.Windows.Forms.Label label20;
		/// <summary>
		/// Players still in, kept only as text; calculatePrizePool divides the chip total by this
		/// number for the average.
		/// </summary>
		private System.Windows.Forms.Label labPlayersLeft;
		private System.Windows.Forms.Label labBreakTime;
		private System.Windows.Forms.Label labTournamentTime;
		private System.Windows.Forms.Label label22;
		private System.Windows.Forms.Button btnPlayerOut;
		private System.Windows.Forms.Button btnPlayerIn;
		private System.Windows.Forms.TextBox txtStartingChips;
		private System.Windows.Forms.Label label23;
		private System.Windows.Forms.Label label24;
		private System.Windows.Forms.TextBox txtTotalChips;
		private System.Windows.Forms.Label labPlayersStarted;
		private System.Windows.Forms.Label label25;
		private System.Windows.Forms.Label label31;
		private System.Windows.Forms.Label label30;
		private System.Windows.Forms.Label label29;
		private System.Windows.Forms.Label labAverageChips;
		private System.Windows.Forms.Label labTotalStartingChips;
		private System.Windows.Forms.Label labTotalChips;
		private System.Windows.Forms.Label label27;
		private System.Windows.Forms.TextBox txtReBuyCost;
		private System.Windows.Forms.TextBox txtReBuyChips;
		private System.Windows.Forms.Label label28;
		private System.Windows.Forms.TextBox txtAddOnCost;
		private System.Windows.Forms.TextBox txtAddOnChips;
		private System.Windows.Forms.Label label32;
		private System.Windows.Forms.Label label33;
		private System.Windows.Forms.Button btnReBuyPlus;
		private System.Windows.Forms.Button btnReBuyMinus;
		private System.Windows.Forms.Button btnAddOnPlus;
		private System.Windows.Forms.Button btnAddOnMinus;
		private System.Windows.Forms.Label label35;
		private System.Windows.Forms.Label label34;
		/// <summary>
		/// Add-on and re-buy chip totals; they show "N/A" when that option is off, and
		/// calculatePrizePool's TryParse turns that into 0.
		/// </summary>
		private System.Windows.Forms.Label labAddOnChips;
		private System.Windows.Forms.Label labReBuyChips;
		/// <summary>
		/// Re-buy count as text, also "N/A" when re-buys are off; the re-buy buttons, enabled only
		/// when it is numeric, parse and rewrite it.
		/// </summary>
		private System.Windows.Forms.Label labReBuys;
		private System.Windows.Forms.Label label37;
		private System.Windows.Forms.Label label36;
		private System.Windows.Forms.Label labAddOns;
		private System.Windows.Forms.Label label38;
		private System.Windows.Forms.Label labStartingChips;
		private System.Windows.Forms.Panel panel2;
		private System.Windows.Forms.Label label26;
		private System.Windows.Forms.Panel panel3;
		private System.Windows.Forms.Label label39;

		//Declare local variables
		private int numOfPlayers;
		/// <summary>
		/// Backing fields for the setup figures; their property setters also rewrite the matching
		/// text box and, for several of them, recompute the prize pool.
		/// </summary>
		private int startingChips;
		private int reBuyChips;
		private double reBuyCost;
		private int addOnChips;
		private double addOnCost;
		private double buyIn;
		private double donated;
		/// <summary>
		/// Backing fields for the place percentages. validatePercentage and calculatePrizePool read
		/// the text boxes instead, so the box text is what drives the payouts.
		/// </summary>
		private int percent1;
		private int percent2;
		private int percent3;
		private int percent4;
		private int percent5;
		private int percent6;
		private int percent7;
		private int percent8;
		private int percent9;
		/// <summary>
		/// Path of the blinds CSV; PokerMain_Load sets it before loadBlindsList opens it.
		/// </summary>
		private string currentFilePath;
		/// <summary>
		/// 1-based level number; level n is row n-1 of lstBlinds, and a value past the row count
		/// shows "Finished".
		/// </summary>
		private int currentLevel;
		/// <summary>
		/// Chooses what the tick does: false counts the level down, true counts break time up.
		/// </summary>
		private bool tournamentPaused;
		/// <summary>
		/// Remaining level time captured when pausing and put back on resume; the pause handler
		/// disables the level buttons so it cannot go stale.
		/// </summary>
		private string savedTime;

		//Declare Array List for holding the blind levels
		public static ArrayList blindsAL;

		#region Dispose
		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			// Only an explicit dispose releases the managed components; base.Dispose runs in both
			// cases.
			if( disposing )
			{
				if (components != null) 
				{
					components.Dispose();
				}
			}
			base.Dispose( disposing );
		}
		#endregion Dispose

		#region Windows Form Designer generated code
		/// <summary>
		/// Required method for Designer support - do not modify
		/// the contents of this method with the code editor.
		/// </summary>
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(PokerMain));
			this.tabMain = new System.Windows.Forms.TabControl();
			this.tabBasicSetup = new System.Windows.Forms.TabPage();
			this.groupBox2 = new System.Windows.Forms.GroupBox();
			this.label32 = new System.Windows.Forms.Label();
			this.label33 = new System.Windows.Forms.Label();
			this.txtAddOnCost = new System.Windows.Forms.TextBox();
			this.txtAddOnChips = new System.Windows.Forms.TextBox();
			this.label28 = new System.Windows.Forms.Label();
			this.label27 = new System.Windows.Forms.Label();
			this.txtReBuyCost = new System.Windows.Forms.TextBox();
			this.txtReBuyChips = new System.Windows.Forms.TextBox();
			this.label24 = new System.Windows.Forms.Label();
			this.txtTotalChips = new System.Windows.Forms.TextBox();
			this.txtStartingChips = new System.Windows.Forms.TextBox();
			this.label23 = new System.Windows.Forms.Label();
			this.label19 = new System.Windows.Forms.Label();
			this.txtDonated = new System.Windows.Forms.TextBox();
			this.txtBuyIn = new System.Windows.Forms.TextBox();
			this.txtNumOfPlayers = new System.Windows.Forms.TextBox();
			this.label5 = new System.Windows.Forms.Label();
			this.label1 = new System.Windows.Forms.Label();
			this.txtPrizePool = new System.Windows.Forms.TextBox();
			this.label2 = new System.Windows.Forms.Label();
			this.groupBox1 = new System.Windows.Forms.GroupBox();
			this.label18 = new System.Windows.Forms.Label();
			this.txtTotPay = new System.Windows.Forms.TextBox();
			this.txtTotPer = new System.Windows.Forms.TextBox();
			this.txt9thPay = new System.Windows.Forms.TextBox();
			this.txt8thPay = new System.Windows.Forms.TextBox();
			this.txt7thPay = new System.Windows.Forms.TextBox();
			this.txt6thPay = new System.Windows.Forms.TextBox();
			this.txt5thPay = new System.Windows.Forms.TextBox();
			this.txt4thPay = new System.Windows.Forms.TextBox();
			this.txt3rdPay = new System.Windows.Forms.TextBox();
			this.txt2ndPay = new System.Windows.Forms.TextBox();
			this.txt9thPer = new System.Windows.Forms.TextBox();
			this.txt8thPer = new System.Windows.Forms.TextBox();
			this.txt7thPer = new System.Windows.Forms.TextBox();
			this.txt6thPer = new System.Windows.Forms.TextBox();
			this.txt5thPer = new System.Windows.Forms.TextBox();
			this.txt4thPer = new System.Windows.Forms.TextBox();
			this.txt3rdPer = new System.Windows.Forms.TextBox();
			this.txt2ndPer = new System.Windows.Forms.TextBox();
			this.label17 = new System.Windows.Forms.Label();
			this.label16 = new System.Windows.Forms.Label();
			this.label15 = new System.Windows.Forms.Label();
			this.label14 = new System.Windows.Forms.Label();
			this.label13 = new System.Windows.Forms.Label();
			this.label12 = new System.Windows.Forms.Label();
			this.label11 = new System.Windows.Forms.Label();
			this.label10 = new System.Windows.Forms.Label();
			this.label9 = new System.Windows.Forms.Label();
			this.label8 = new System.Windows.Forms.Label();
			this.label6 = new System.Windows.Forms.Label();
			this.txt1stPay = new System.Windows.Forms.TextBox();
			this.txt1stPer = new System.Windows.Forms.TextBox();
			this.btnStart = new System.Windows.Forms.Button();
			this.tabBlinds = new System.Windows.Forms.TabPage();
			this.btnEditItem = new System.Windows.Forms.Button();
			this.btnDeleteItem = new System.Windows.Forms.Button();
			this.btnInsertItem = new System.Windows.Forms.Button();
			this.lstBlinds = new System.Windows.Forms.ListView();
			this.smallBlind = new System.Windows.Forms.ColumnHeader();
			this.bigBlind = new System.Windows.Forms.ColumnHeader();
			this.time = new System.Windows.Forms.ColumnHeader();
			this.tabTimer = new System.Windows.Forms.TabPage();
			this.panel1 = new System.Windows.Forms.Panel();
			this.btnAddOnPlus = new System.Windows.Forms.Button();
			this.btnAddOnMinus = new System.Windows.Forms.Button();
			this.btnReBuyPlus = new System.Windows.Forms.Button();
			this.btnReBuyMinus = new System.Windows.Forms.Button();
			this.btnPlayerOut = new System.Windows.Forms.Button();
			this.btnPlayerIn = new System.Windows.Forms.Button();
			this.btnPrevLevel = new System.Windows.Forms.Button();
			this.btnPause = new System.Windows.Forms.Button();
			this.btnNextLevel = new System.Windows.Forms.Button();
			this.splitContainer1 = new System.Windows.Forms.SplitContainer();
			this.panel2 = new System.Windows.Forms.Panel();
			this.label26 = new System.Windows.Forms.Label();
			this.labTournamentTime = new System.Windows.Forms.Label();
			this.label22 = new System.Windows.Forms.Label();
			this.labBreakTime = new System.Windows.Forms.Label();
			this.label20 = new System.Windows.Forms.Label();
			this.label7 = new System.Windows.Forms.Label();
			this.labTotalTime = new System.Windows.Forms.Label();
			this.labNextBlinds = new System.Windows.Forms.Label();
			this.label4 = new System.Windows.Forms.Label();
			this.labCurrentBlinds = new System.Windows.Forms.Label();
			this.label3 = new System.Windows.Forms.Label();
			this.labTotalTimeLabel = new System.Windows.Forms.Label();
			this.labTimeRemaining = new System.Windows.Forms.Label();
			this.panel3 = new System.Windows.Forms.Panel();
			this.label39 = new System.Windows.Forms.Label();
			this.label38 = new System.Windows.Forms.Label();
			this.labStartingChips = new System.Windows.Forms.Label();
			this.label37 = new System.Windows.Forms.Label();
			this.label36 = new System.Windows.Forms.Label();
			this.labAddOns = new System.Windows.Forms.Label();
			this.labReBuys = new System.Windows.Forms.Label();
			this.label35 = new System.Windows.Forms.Label();
			this.label31 = new System.Windows.Forms.Label();
			this.labTotalStartingChips = new System.Windows.Forms.Label();
			this.label34 = new System.Windows.Forms.Label();
			this.labAverageChips = new System.Windows.Forms.Label();
			this.labAddOnChips = new System.Windows.Forms.Label();
			this.labReBuyChips = new System.Windows.Forms.Label();
			this.label29 = new System.Windows.Forms.Label();
			this.label30 = new System.Windows.Forms.Label();
			this.labTotalChips = new System.Windows.Forms.Label();
			this.labPlayersStarted = new System.Windows.Forms.Label();
			this.label25 = new System.Windows.Forms.Label();
			this.labPlayersLeft = new System.Windows.Forms.Label();
			this.label21 = new System.Windows.Forms.Label();
			this.timerPoker = new System.Windows.Forms.Timer(this.components);
			this.tabMain.SuspendLayout();
			this.tabBasicSetup.SuspendLayout();
			this.groupBox2.SuspendLayout();
			this.groupBox1.SuspendLayout();
			this.tabBlinds.SuspendLayout();
			this.tabTimer.SuspendLayout();
			this.panel1.SuspendLayout();
			this.splitContainer1.Panel1.SuspendLayout();
			this.splitContainer1.Panel2.SuspendLayout();
			this.splitContainer1.SuspendLayout();
			this.panel2.SuspendLayout();
			this.panel3.SuspendLayout();
			this.SuspendLayout();
			// 
			// tabMain
			// 
			this.tabMain.Controls.Add(this.tabBasicSetup);
			this.tabMain.Controls.Add(this.tabBlinds);
			this.tabMain.Controls.Add(this.tabTimer);
			this.tabMain.Dock = System.Windows.Forms.DockStyle.Fill;
			this.tabMain.Location = new System.Drawing.Point(0, 0);
			this.tabMain.Name = "tabMain";
			this.tabMain.SelectedIndex = 0;
			this.tabMain.Size = new System.Drawing.Size(1016, 734);
			this.tabMain.TabIndex = 0;
			this.tabMain.Selecting += new System.Windows.Forms.TabControlCancelEventHandler(this.tabMain_Selecting);
			// 
			// tabBasicSetup
			// 
			this.tabBasicSetup.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch;
			this.tabBasicSetup.Controls.Add(this.groupBox2);
			this.tabBasicSetup.Controls.Add(this.groupBox1);
			this.tabBasicSetup.Controls.Add(this.btnStart);
			this.tabBasicSetup.Location = new System.Drawing.Point(4, 22);
			this.tabBasicSetup.Name = "tabBasicSetup";
			this.tabBasicSetup.Padding = new System.Windows.Forms.Padding(3);
			this.tabBasicSetup.Size = new System.Drawing.Size(1008, 708);
			this.tabBasicSetup.TabIndex = 0;
			this.tabBasicSetup.Text = "Basic setup";
			this.tabBasicSetup.UseVisualStyleBackColor = true;
			// 
			// groupBox2
			// 
			this.groupBox2.Controls.Add(this.label32);
			this.groupBox2.Controls.Add(this.label33);
			this.groupBox2.Controls.Add(this.txtAddOnCost);
			this.groupBox2.Controls.Add(this.txtAddOnChips);
			this.groupBox2.Controls.Add(this.label28);
			this.groupBox2.Controls.Add(this.label27);
			this.groupBox2.Controls.Add(this.txtReBuyCost);
			this.groupBox2.Controls.Add(this.txtReBuyChips);
			this.groupBox2.Controls.Add(this.label24);
			this.groupBox2.Controls.Add(this.txtTotalChips);
			this.groupBox2.Controls.Add(this.txtStartingChips);
			this.groupBox2.Controls.Add(this.label23);
			this.groupBox2.Controls.Add(this.label19);
			this.groupBox2.Controls.Add(this.txtDonated);
			this.groupBox2.Controls.Add(this.txtBuyIn);
			this.groupBox2.Controls.Add(this.txtNumOfPlayers);
			this.groupBox2.Controls.Add(this.label5);
			this.groupBox2.Controls.Add(this.label1);
			this.groupBox2.Controls.Add(this.txtPrizePool);
			this.groupBox2.Controls.Add(this.label2);
			this.groupBox2.Location = new System.Drawing.Point(8, 6);
			this.groupBox2.Name = "groupBox2";
			this.groupBox2.Size = new System.Drawing.Size(214, 351);
			this.groupBox2.TabIndex = 0;
			this.groupBox2.TabStop = false;
			this.groupBox2.Text = "General settings";
			// 
			// label32
			// 
			this.label32.AutoSize = true;
			this.label32.Location = new System.Drawing.Point(6, 293);
			this.label32.Name = "label32";
			this.label32.Size = new System.Drawing.Size(66, 13);
			this.label32.TabIndex = 18;
			this.label32.Text = "Add-On cost";
			// 
			// label33
			// 
			this.label33.AutoSize = true;
			this.label33.Location = new System.Drawing.Point(6, 267);
			this.label33.Name = "label33";
			this.label33.Size = new System.Drawing.Size(71, 13);
			this.label33.TabIndex = 16;
			this.label33.Text = "Add-On chips";
			// 
			// txtAddOnCost
			// 
			this.txtAddOnCost.Location = new System.Drawing.Point(134, 290);
			this.txtAddOnCost.Name = "txtAddOnCost";
			this.txtAddOnCost.Size = new System.Drawing.Size(66, 20);
			this.txtAddOnCost.TabIndex = 19;
			this.txtAddOnCost.Text = "0";
			this.txtAddOnCost.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
			this.txtAddOnCost.Leave += new System.EventHandler(this.txtAddOnCost_Leave);
			// 
			// txtAddOnChips
			// 
			this.txtAddOnChips.Location = new System.Drawing.Point(134, 264);
			this.txtAddOnChips.Name = "txtAddOnChips";
			this.txtAddOnChips.Size = new System.Drawing.Size(66, 20);
			this.txtAddOnChips.TabIndex = 17;
			this.txtAddOnChips.Text = "0";
			this.txtAddOnChips.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
			this.txtAddOnChips.Leave += new System.EventHandler(this.txtAddOnChips_Leave);
			// 
			// label28
			// 
			this.label28.AutoSize = true;
			this.label28.Location = new System.Drawing.Point(6, 241);
			this.label28.Name = "label28";
			this.label28.Size = new System.Drawing.Size(64, 13);
			this.label28.TabIndex = 14;
			this.label28.Text = "Re-buy cost";
			// 
			// label27
			// 
			this.label27.AutoSize = true;
			this.label27.Location = new System.Drawing.Point(6, 215);
			this.label27.Name = "label27";
			this.label27.Size = new System.Drawing.Size(69, 13);
			this.label27.TabIndex = 12;
			this.label27.Text = "Re-buy chips";
			// 
			// txtReBuyCost
			// 
			this.txtReBuyCost.Location = new System.Drawing.Point(134, 238);
			this.txtReBuyCost.Name = "txtReBuyCost";
			this.txtReBuyCost.Size = new System.Drawing.Size(66, 20);
			this.txtReBuyCost.TabIndex = 15;
			this.txtReBuyCost.Text = "0";
			this.txtReBuyCost.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
			this.txtReBuyCost.Leave += new System.EventHandler(this.txtReBuyCost_Leave);
			// 
			// txtReBuyChips
			// 
			this.txtReBuyChips.Location = new System.Drawing.Point(134, 212);
			this.txtReBuyChips.Name = "txtReBuyChips";
			this.txtReBuyChips.Size = new System.Drawing.Size(66, 20);
			this.txtReBuyChips.TabIndex = 13;
			this.txtReBuyChips.Text = "0";
			this.txtReBuyChips.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
			this.txtReBuyChips.Leave += new System.EventHandler(this.txtReBuyChips_Leave);
			// 
			// label24
			// 
			this.label24.AutoSize = true;
			this.label24.Location = new System.Drawing.Point(6, 81);
			this.label24.Name = "label24";
			this.label24.Size = new System.Drawing.Size(92, 13);
			this.label24.TabIndex = 4;
			this.label24.Text = "Total chips in play";
			// 
			// txtTotalChips
			// 
			this.txtTotalChips.Enabled = false;
			this.txtTotalChips.Location = new System.Drawing.Point(134, 78);
			this.txtTotalChips.Name = "txtTotalChips";
			this.txtTotalChips.Size = new System.Drawing.Size(66, 20);
			this.txtTotalChips.TabIndex = 5;
			this.txtTotalChips.Text = "0";
			this.txtTotalChips.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
			// 
			// txtStartingChips
			// 
			this.txtStartingChips.Location = new System.Drawing.Point(134, 52);
			this.txtStartingChips.Name = "txtStartingChips";
			this.txtStartingChips.Size = new System.Drawing.Size(66, 20);
			this.txtStartingChips.TabIndex = 3;
			this.txtStartingChips.Text = "0";
			this.txtStartingChips.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
			this.txtStartingChips.Leave += new System.EventHandler(this.txtStartingChips_Leave);
			// 
			// label23
			// 
			this.label23.AutoSize = true;
			this.label23.Location = new System.Drawing.Point(6, 55);
			this.label23.Name = "label23";
			this.label23.Size = new System.Drawing.Size(71, 13);
			this.label23.TabIndex = 2;
			this.label23.Text = "Starting chips";
			// 
			// label19
			// 
			this.label19.AutoSize = true;
			this.label19.Location = new System.Drawing.Point(6, 133);
			this.label19.Name = "label19";
			this.label19.Size = new System.Drawing.Size(82, 13);
			this.label19.TabIndex = 8;
			this.label19.Text = "Donated money";
			// 
			// txtDonated
			// 
			this.txtDonated.Location = new System.Drawing.Point(134, 130);
			this.txtDonated.Name = "txtDonated";
			this.txtDonated.Size = new System.Drawing.Size(66, 20);
			this.txtDonated.TabIndex = 9;
			this.txtDonated.Text = "0";
			this.txtDonated.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
			this.txtDonated.Leave += new System.EventHandler(this.txtDonated_Leave);
			// 
			// txtBuyIn
			// 
			this.txtBuyIn.Location = new System.Drawing.Point(134, 104);
			this.txtBuyIn.Name = "txtBuyIn";
			this.txtBuyIn.Size = new System.Drawing.Size(66, 20);
			this.txtBuyIn.TabIndex = 7;
			this.txtBuyIn.Text = "0";
			this.txtBuyIn.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
			this.txtBuyIn.Leave += new System.EventHandler(this.txtBuyIn_Leave);
			// 
			// txtNumOfPlayers
			// 
			this.txtNumOfPlayers.Location = new System.Drawing.Point(134, 26);
			this.txtNumOfPlayers.Name = "txtNumOfPlayers";
			this.txtNumOfPlayers.Size = new System.Drawing.Size(66, 20);
			this.txtNumOfPlayers.TabIndex = 1;
			this.txtNumOfPlayers.Text = "0";
			this.txtNumOfPlayers.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
			this.txtNumOfPlayers.Leave += new System.EventHandler(this.txtNumOfPlayers_Leave);
			// 
			// label5
			// 
			this.label5.AutoSize = true;
			this.label5.Location = new System.Drawing.Point(6, 159);
			this.label5.Name = "label5";
			this.label5.Size = new System.Drawing.Size(79, 13);
			this.label5.TabIndex = 10;
			this.label5.Text = "Total prize pool";
			// 
			// label1
			// 
			this.label1.AutoSize = true;
			this.label1.Location = new System.Drawing.Point(6, 29);
			this.label1.Name = "label1";
			this.label1.Size = new System.Drawing.Size(92, 13);
			this.label1.TabIndex = 0;
			this.label1.Text = "Number of players";
			// 
			// txtPrizePool
			// 
			this.txtPrizePool.Enabled = false;
			this.txtPrizePool.Location = new System.Drawing.Point(134, 156);
			this.txtPrizePool.Name = "txtPrizePool";
			this.txtPrizePool.Size = new System.Drawing.Size(66, 20);
			this.txtPrizePool.TabIndex = 11;
			this.txtPrizePool.Text = "0";
			this.txtPrizePool.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
			// 
			// label2
			// 
			this.label2.AutoSize = true;
			this.label2.Location = new System.Drawing.Point(6, 107);
			this.label2.Name = "label2";
			this.label2.Size = new System.Drawing.Size(60, 13);
			this.label2.TabIndex = 6;
			this.label2.Text = "Buy-In cost";
			// 
			// groupBox1
			// 
			this.groupBox1.Controls.Add(this.label18);
			this.groupBox1.Controls.Add(this.txtTotPay);
			this.groupBox1.Controls.Add(this.txtTotPer);
			this.groupBox1.Controls.Add(this.txt9thPay);
			this.groupBox1.Controls.Add(this.txt8thPay);
			this.groupBox1.Controls.Add(this.txt7thPay);
			this.groupBox1.Controls.Add(this.txt6thPay);
			this.groupBox1.Controls.Add(this.txt5thPay);
			this.groupBox1.Controls.Add(this.txt4thPay);
			this.groupBox1.Controls.Add(this.txt3rdPay);
			this.groupBox1.Controls.Add(this.txt2ndPay);
			this.groupBox1.Controls.Add(this.txt9thPer);
			this.groupBox1.Controls.Add(this.txt8thPer);
			this.groupBox1.Controls.Add(this.txt7thPer);
			this.groupBox1.Controls.Add(this.txt6thPer);
			this.groupBox1.Controls.Add(this.txt5thPer);
			this.groupBox1.Controls.Add(this.txt4thPer);
			this.groupBox1.Controls.Add(this.txt3rdPer);
			this.groupBox1.Controls.Add(this.txt2ndPer);
			this.groupBox1.Controls.Add(this.label17);
			this.groupBox1.Controls.Add(this.label16);
			this.groupBox1.Controls.Add(this.label15);
			this.groupBox1.Controls.Add(this.label14);
			this.groupBox1.Controls.Add(this.label13);
			this.groupBox1.Controls.Add(this.label12);
			this.groupBox1.Controls.Add(this.label11);
			this.groupBox1.Controls.Add(this.label10);
			this.groupBox1.Controls.Add(this.label9);
			this.groupBox1.Controls.Add(this.label8);
			this.groupBox1.Controls.Add(this.label6);
			this.groupBox1.Controls.Add(this.txt1stPay);
			this.groupBox1.Controls.Add(this.txt1stPer);
			this.groupBox1.Location = new System.Drawing.Point(228, 6);
			this.groupBox1.Name = "groupBox1";
			this.groupBox1.Size = new System.Drawing.Size(268, 351);
			this.groupBox1.TabIndex = 1;
			this.groupBox1.TabStop = false;
			this.groupBox1.Text = "Tournament payout";
			// 
			// label18
			// 
			this.label18.AutoSize = true;
			this.label18.Location = new System.Drawing.Point(6, 313);
			this.label18.Name = "label18";
			this.label18.Size = new System.Drawing.Size(31, 13);
			this.label18.TabIndex = 29;
			this.label18.Text = "Total";
			// 
			// txtTotPay
			// 
			this.txtTotPay.Enabled = false;
			this.txtTotPay.Location = new System.Drawing.Point(196, 310);
			this.txtTotPay.Name = "txtTotPay";
			this.txtTotPay.Size = new System.Drawing.Size(59, 20);
			this.txtTotPay.TabIndex = 31;
			this.txtTotPay.Text = "0";
			this.txtTotPay.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
			// 
			// txtTotPer
			// 
			this.txtTotPer.Enabled = false;
			this.txtTotPer.Location = new System.Drawing.Point(93, 310);
			this.txtTotPer.Name = "txtTotPer";
			this.txtTotPer.Size = new System.Drawing.Size(59, 20);
			this.txtTotPer.TabIndex = 30;
			this.txtTotPer.Text = "0";
			this.txtTotPer.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
			// 
			// txt9thPay
			// 
			this.txt9thPay.Enabled = false;
			this.txt9thPay.Location = new System.Drawing.Point(196, 268);
			this.txt9thPay.Name = "txt9thPay";
			this.txt9thPay.Size = new System.Drawing.Size(59, 20);
			this.txt9thPay.TabIndex = 28;
			this.txt9thPay.Text = "0";
			this.txt9thPay.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
			// 
			// txt8thPay
			// 
			this.txt8thPay.Enabled = false;
			this.txt8thPay.Location = new System.Drawing.Point(196, 242);
			this.txt8thPay.Name = "txt8thPay";
			this.txt8thPay.Size = new System.Drawing.Size(59, 20);
			this.txt8thPay.TabIndex = 25;
			this.txt8thPay.Text = "0";
			this.txt8thPay.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
			// 
			// txt7thPay
			// 
			this.txt7thPay.Enabled = false;
			this.txt7thPay.Location = new System.Drawing.Point(196, 216);
			this.txt7thPay.Name = "txt7thPay";
			this.txt7thPay.Size = new System.Drawing.Size(59, 20);
			this.txt7thPay.TabIndex = 22;
			this.txt7thPay.Text = "0";
			this.txt7thPay.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
			// 
			// txt6thPay
			// 
			this.txt6thPay.Enabled = false;
			this.txt6thPay.Location = new System.Drawing.Point(196, 190);
			this.txt6thPay.Name = "txt6thPay";
			this.txt6thPay.Size = new System.Drawing.Size(59, 20);
			this.txt6thPay.TabIndex = 19;
			this.txt6thPay.Text = "0";
			this.txt6thPay.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
			// 
			// txt5thPay
			// 
			this.txt5thPay.Enabled = false;
			this.txt5thPay.Location = new System.Drawing.Point(196, 164);
			this.txt5thPay.Name = "txt5thPay";
			this.txt5thPay.Size = new System.Drawing.Size(59, 20);
			this.txt5thPay.TabIndex = 16;
			this.txt5thPay.Text = "0";
			this.txt5thPay.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
			// 
			// txt4thPay
			// 
			this.txt4thPay.Enabled = false;
			this.txt4thPay.Location = new System.Drawing.Point(196, 138);
			this.txt4thPay.Name = "txt4thPay";
			this.txt4thPay.Size = new System.Drawing.Size(59, 20);
			this.txt4thPay.TabIndex = 13;
			this.txt4thPay.Text = "0";
			this.txt4thPay.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
			// 
			// txt3rdPay
			// 
			this.txt3rdPay.Enabled = false;
			this.txt3rdPay.Location = new System.Drawing.Point(196, 112);
			this.txt3rdPay.Name = "txt3rdPay";
			this.txt3rdPay.Size = new System.Drawing.Size(59, 20);
			this.txt3rdPay.TabIndex = 10;
			this.txt3rdPay.Text = "0";
			this.txt3rdPay.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
			// 
			// txt2ndPay
			// 
			this.txt2ndPay.Enabled = false;
			this.txt2ndPay.Location = new System.Drawing.Point(196, 86);
			this.txt2ndPay.Name = "txt2ndPay";
			this.txt2ndPay.Size = new System.Drawing.Size(59, 20);
			this.txt2ndPay.TabIndex = 7;
			this.txt2ndPay.Text = "0";
			this.txt2ndPay.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
			// 
			// txt9thPer
			// 
			this.txt9thPer.Location = new System.Drawing.Point(93, 268);
			this.txt9thPer.Name = "txt9thPer";
			this.txt9thPer.Size = new System.Drawing.Size(59, 20);
			this.txt9thPer.TabIndex = 27;
			this.txt9thPer.Text = "0";
			this.txt9thPer.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
			this.txt9thPer.Leave += new System.EventHandler(this.txt9thPer_Leave);
			// 
			// txt8thPer
			// 
			this.txt8thPer.Location = new System.Drawing.Point(93, 242);
			this.txt8thPer.Name = "txt8thPer";
			this.txt8thPer.Size = new System.Drawing.Size(59, 20);
			this.txt8thPer.TabIndex = 24;
			this.txt8thPer.Text = "0";
			this.txt8thPer.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
			this.txt8thPer.Leave += new System.EventHandler(this.txt8thPer_Leave);
			// 
			// txt7thPer
			// 
			this.txt7thPer.Location = new System.Drawing.Point(93, 216);
			this.txt7thPer.Name = "txt7thPer";
			this.txt7thPer.Size = new System.Drawing.Size(59, 20);
			this.txt7thPer.TabIndex = 21;
			this.txt7thPer.Text = "0";
			this.txt7thPer.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
			this.txt7thPer.Leave += new System.EventHandler(this.txt7thPer_Leave);
			// 
			// txt6thPer
			// 
			this.txt6thPer.Location = new System.Drawing.Point(93, 190);
			this.txt6thPer.Name = "txt6thPer";
			this.txt6thPer.Size = new System.Drawing.Size(59, 20);
			this.txt6thPer.TabIndex = 18;
			this.txt6thPer.Text = "0";
			this.txt6thPer.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
			this.txt6thPer.Leave += new System.EventHandler(this.txt6thPer_Leave);
			// 
			// txt5thPer
			// 
			this.txt5thPer.Location = new System.Drawing.Point(93, 164);
			this.txt5thPer.Name = "txt5thPer";
			this.txt5thPer.Size = new System.Drawing.Size(59, 20);
			this.txt5thPer.TabIndex = 15;
			this.txt5thPer.Text = "0";
			this.txt5thPer.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
			this.txt5thPer.Leave += new System.EventHandler(this.txt5thPer_Leave);
			// 
			// txt4thPer
			// 
			this.txt4thPer.Location = new System.Drawing.Point(93, 138);
			this.txt4thPer.Name = "txt4thPer";
			this.txt4thPer.Size = new System.Drawing.Size(59, 20);
			this.txt4thPer.TabIndex = 12;
			this.txt4thPer.Text = "0";
			this.txt4thPer.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
			this.txt4thPer.Leave += new System.EventHandler(this.txt4thPer_Leave);
			// 
			// txt3rdPer
			// 
			this.txt3rdPer.Location = new System.Drawing.Point(93, 112);
			this.txt3rdPer.Name = "txt3rdPer";
			this.txt3rdPer.Size = new System.Drawing.Size(59, 20);
			this.txt3rdPer.TabIndex = 9;
			this.txt3rdPer.Text = "0";
			this.txt3rdPer.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
			this.txt3rdPer.Leave += new System.EventHandler(this.txt3rdPer_Leave);
			// 
			// txt2ndPer
			// 
			this.txt2ndPer.Location = new System.Drawing.Point(93, 86);
			this.txt2ndPer.Name = "txt2ndPer";
			this.txt2ndPer.Size = new System.Drawing.Size(59, 20);
			this.txt2ndPer.TabIndex = 6;
			this.txt2ndPer.Text = "0";
			this.txt2ndPer.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
			this.txt2ndPer.Leave += new System.EventHandler(this.txt2ndPer_Leave);
			// 
			// label17
			// 
			this.label17.AutoSize = true;
			this.label17.Location = new System.Drawing.Point(6, 271);
			this.label17.Name = "label17";
			this.label17.Size = new System.Drawing.Size(51, 13);
			this.label17.TabIndex = 26;
			this.label17.Text = "9th place";
			// 
			// label16
			// 
			this.label16.AutoSize = true;
			this.label16.Location = new System.Drawing.Point(5, 245);
			this.label16.Name = "label16";
			this.label16.Size = new System.Drawing.Size(51, 13);
			this.label16.TabIndex = 23;
			this.label16.Text = "8th place";
			// 
			// label15
			// 
			this.label15.AutoSize = true;
			this.label15.Location = new System.Drawing.Point(6, 89);
			this.label15.Name = "label15";
			this.label15.Size = new System.Drawing.Size(54, 13);
			this.label15.TabIndex = 5;
			this.label15.Text = "2nd place";
			// 
			// label14
			// 
			this.label14.AutoSize = true;
			this.label14.Location = new System.Drawing.Point(6, 115);
			this.label14.Name = "label14";
			this.label14.Size = new System.Drawing.Size(51, 13);
			this.label14.TabIndex = 8;
			this.label14.Text = "3rd place";
			// 
			// label13
			// 
			this.label13.AutoSize = true;
			this.label13.Location = new System.Drawing.Point(6, 141);
			this.label13.Name = "label13";
			this.label13.Size = new System.Drawing.Size(51, 13);
			this.label13.TabIndex = 11;
			this.label13.Text = "4th place";
			// 
			// label12
			// 
			this.label12.AutoSize = true;
			this.label12.Location = new System.Drawing.Point(6, 167);
			this.label12.Name = "label12";
			this.label12.Size = new System.Drawing.Size(51, 13);
			this.label12.TabIndex = 14;
			this.label12.Text = "5th place";
			// 
			// label11
			// 
			this.label11.AutoSize = true;
			this.label11.Location = new System.Drawing.Point(6, 193);
			this.label11.Name = "label11";
			this.label11.Size = new System.Drawing.Size(51, 13);
			this.label11.TabIndex = 17;
			this.label11.Text = "6th place";
			// 
			// label10
			// 
			this.label10.AutoSize = true;
			this.label10.Location = new System.Drawing.Point(6, 219);
			this.label10.Name = "label10";
			this.label10.Size = new System.Drawing.Size(51, 13);
			this.label10.TabIndex = 20;
			this.label10.Text = "7th place";
			// 
			// label9
			// 
			this.label9.AutoSize = true;
			this.label9.Location = new System.Drawing.Point(200, 29);
			this.label9.Name = "label9";
			this.label9.Size = new System.Drawing.Size(55, 13);
			this.label9.TabIndex = 1;
			this.label9.Text = "Payout (£)";
			// 
			// label8
			// 
			this.label8.AutoSize = true;
			this.label8.Location = new System.Drawing.Point(90, 29);
			this.label8.Name = "label8";
			this.label8.Size = new System.Drawing.Size(76, 13);
			this.label8.TabIndex = 0;
			this.label8.Text = "% of Prize pool";
			// 
			// label6
			// 
			this.label6.AutoSize = true;
			this.label6.Location = new System.Drawing.Point(6, 63);
			this.label6.Name = "label6";
			this.label6.Size = new System.Drawing.Size(50, 13);
			this.label6.TabIndex = 2;
			this.label6.Text = "1st place";
			// 
			// txt1stPay
			// 
			this.txt1stPay.Enabled = false;
			this.txt1stPay.Location = new System.Drawing.Point(196, 60);
			this.txt1stPay.Name = "txt1stPay";
			this.txt1stPay.Size = new System.Drawing.Size(59, 20);
			this.txt1stPay.TabIndex = 4;
			this.txt1stPay.Text = "0";
			this.txt1stPay.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
			// 
			// txt1stPer
			// 
			this.txt1stPer.Location = new System.Drawing.Point(93, 60);
			this.txt1stPer.Name = "txt1stPer";
			this.txt1stPer.Size = new System.Drawing.Size(59, 20);
			this.txt1stPer.TabIndex = 3;
			this.txt1stPer.Text = "0";
			this.txt1stPer.TextAlign = System.Windows.Forms.HorizontalAlignment.Right;
			this.txt1stPer.Leave += new System.EventHandler(this.txt1stPer_Leave);
			// 
			// btnStart
			// 
			this.btnStart.Anchor = System.Windows.Forms.AnchorStyles.Bottom;
			this.btnStart.Location = new System.Drawing.Point(448, 677);
			this.btnStart.Name = "btnStart";
			this.btnStart.Size = new System.Drawing.Size(114, 23);
			this.btnStart.TabIndex = 2;
			this.btnStart.Text = "Start tournament";
			this.btnStart.UseVisualStyleBackColor = true;
			this.btnStart.Click += new System.EventHandler(this.btnStart_Click);
			// 
			// tabBlinds
			// 
			this.tabBlinds.Controls.Add(this.btnEditItem);
			this.tabBlinds.Controls.Add(this.btnDeleteItem);
			this.tabBlinds.Controls.Add(this.btnInsertItem);
			this.tabBlinds.Controls.Add(this.lstBlinds);
			this.tabBlinds.Location = new System.Drawing.Point(4, 22);
			this.tabBlinds.Name = "tabBlinds";
			this.tabBlinds.Padding = new System.Windows.Forms.Padding(3);
			this.tabBlinds.Size = new System.Drawing.Size(1008, 708);
			this.tabBlinds.TabIndex = 1;
			this.tabBlinds.Text = "Blinds";
			this.tabBlinds.UseVisualStyleBackColor = true;
			// 
			// btnEditItem
			// 
			this.btnEditItem.Anchor = System.Windows.Forms.AnchorStyles.Bottom;
			this.btnEditItem.Location = new System.Drawing.Point(452, 676);
			this.btnEditItem.Name = "btnEditItem";
			this.btnEditItem.Size = new System.Drawing.Size(75, 23);
			this.btnEditItem.TabIndex = 2;
			this.btnEditItem.Text = "Edit item";
			this.btnEditItem.UseVisualStyleBackColor = true;
			this.btnEditItem.Click += new System.EventHandler(this.btnEditItem_Click);
			// 
			// btnDeleteItem
			// 
			this.btnDeleteItem.Anchor = System.Windows.Forms.AnchorStyles.Bottom;
			this.btnDeleteItem.Location = new System.Drawing.Point(533, 676);
			this.btnDeleteItem.Name = "btnDeleteItem";
			this.btnDeleteItem.Size = new System.Drawing.Size(75, 23);
			this.btnDeleteItem.TabIndex = 3;
			this.btnDeleteItem.Text = "Delete item";
			this.btnDeleteItem.UseVisualStyleBackColor = true;
			this.btnDeleteItem.Click += new System.EventHandler(this.btnDeleteItem_Click);
			// 
			// btnInsertItem
			// 
			this.btnInsertItem.Anchor = System.Windows.Forms.AnchorStyles.Bottom;
			this.btnInsertItem.Location = new System.Drawing.Point(371, 676);
			this.btnInsertItem.Name = "btnInsertItem";
			this.btnInsertItem.Size = new System.Drawing.Size(75, 23);
			this.btnInsertItem.TabIndex = 1;
			this.btnInsertItem.Text = "Insert item";
			this.btnInsertItem.UseVisualStyleBackColor = true;
			this.btnInsertItem.Click += new System.EventHandler(this.btnInsertItem_Click);
			// 
			// lstBlinds
			// 
			this.lstBlinds.Anchor = (System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
									| System.Windows.Forms.AnchorStyles.Left) 
									| System.Windows.Forms.AnchorStyles.Right));
			this.lstBlinds.Columns.AddRange(new System.Windows.Forms.ColumnHeader[] {
																																							this.smallBlind,
																																							this.bigBlind,
																																							this.time});
			this.lstBlinds.FullRowSelect = true;
			this.lstBlinds.GridLines = true;
			this.lstBlinds.HideSelection = false;
			this.lstBlinds.ImeMode = System.Windows.Forms.ImeMode.NoControl;
			this.lstBlinds.Location = new System.Drawing.Point(0, 6);
			this.lstBlinds.MultiSelect = false;
			this.lstBlinds.Name = "lstBlinds";
			this.lstBlinds.RightToLeft = System.Windows.Forms.RightToLeft.No;
			this.lstBlinds.Size = new System.Drawing.Size(1000, 665);
			this.lstBlinds.TabIndex = 0;
			this.lstBlinds.UseCompatibleStateImageBehavior = false;
			this.lstBlinds.View = System.Windows.Forms.View.Details;
			this.lstBlinds.MouseDoubleClick += new System.Windows.Forms.MouseEventHandler(this.lstBlinds_MouseDoubleClick);
			this.lstBlinds.SelectedIndexChanged += new System.EventHandler(this.lstBlinds_SelectedIndexChanged);
			// 
			// smallBlind
			// 
			this.smallBlind.Text = "Small blind";
			this.smallBlind.Width = 81;
			// 
			// bigBlind
			// 
			this.bigBlind.Text = "Big blind";
			this.bigBlind.Width = 91;
			// 
			// time
			// 
			this.time.Text = "Time (Minutes)";
			this.time.Width = 139;
			// 
			// tabTimer
			// 
			this.tabTimer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
			this.tabTimer.Controls.Add(this.panel1);
			this.tabTimer.Controls.Add(this.splitContainer1);
			this.tabTimer.Location = new System.Drawing.Point(4, 22);
			this.tabTimer.Name = "tabTimer";
			this.tabTimer.Size = new System.Drawing.Size(1008, 708);
			this.tabTimer.TabIndex = 2;
			this.tabTimer.Text = "Timer";
			this.tabTimer.UseVisualStyleBackColor = true;
			// 
			// panel1
			// 
			this.panel1.Controls.Add(this.btnAddOnPlus);
			this.panel1.Controls.Add(this.btnAddOnMinus);
			this.panel1.Controls.Add(this.btnReBuyPlus);
			this.panel1.Controls.Add(this.btnReBuyMinus);
			this.panel1.Controls.Add(this.btnPlayerOut);
			this.panel1.Controls.Add(this.btnPlayerIn);
			this.panel1.Controls.Add(this.btnPrevLevel);
			this.panel1.Controls.Add(this.btnPause);
			this.panel1.Controls.Add(this.btnNextLevel);
			this.panel1.Dock = System.Windows.Forms.DockStyle.Bottom;
			this.panel1.Location = new System.Drawing.Point(0, 634);
			this.panel1.Name = "panel1";
			this.panel1.Size = new System.Drawing.Size(1006, 72);
			this.panel1.TabIndex = 12;
			// 
			// btnAddOnPlus
			// 
			this.btnAddOnPlus.Anchor = System.Windows.Forms.AnchorStyles.Bottom;
			this.btnAddOnPlus.Location = new System.Drawing.Point(816, 44);
			this.btnAddOnPlus.Name = "btnAddOnPlus";
			this.btnAddOnPlus.Size = new System.Drawing.Size(75, 23);
			this.btnAddOnPlus.TabIndex = 14;
			this.btnAddOnPlus.Text = "Add-On +";
			this.btnAddOnPlus.UseVisualStyleBackColor = true;
			this.btnAddOnPlus.Click += new System.EventHandler(this.btnAddOnPlus_Click);
			// 
			// btnAddOnMinus
			// 
			this.btnAddOnMinus.Anchor = System.Windows.Forms.AnchorStyles.Bottom;
			this.btnAddOnMinus.Location = new System.Drawing.Point(735, 44);
			this.btnAddOnMinus.Name = "btnAddOnMinus";
			this.btnAddOnMinus.Size = new System.Drawing.Size(75, 23);
			this.btnAddOnMinus.TabIndex = 13;
			this.btnAddOnMinus.Text = "Add-On -";
			this.btnAddOnMinus.UseVisualStyleBackColor = true;
			this.btnAddOnMinus.Click += new System.EventHandler(this.btnAddOnMinus_Click);
			// 
			// btnReBuyPlus
			// 
			this.btnReBuyPlus.Anchor = System.Windows.Forms.AnchorStyles.Bottom;
			this.btnReBuyPlus.Location = new System.Drawing.Point(816, 15);
			this.btnReBuyPlus.Name = "btnReBuyPlus";
			this.btnReBuyPlus.Size = new System.Drawing.Size(75, 23);
			this.btnReBuyPlus.TabIndex = 12;
			this.btnReBuyPlus.Text = "Re-Buy +";
			this.btnReBuyPlus.UseVisualStyleBackColor = true;
			this.btnReBuyPlus.Click += new System.EventHandler(this.btnReBuyPlus_Click);
			// 
			// btnReBuyMinus
			// 
			this.btnReBuyMinus.Anchor = System.Windows.Forms.AnchorStyles.Bottom;
			this.btnReBuyMinus.Location = new System.Drawing.Point(735, 15);
			this.btnReBuyMinus.Name = "btnReBuyMinus";
			this.btnReBuyMinus.Size = new System.Drawing.Size(75, 23);
			this.btnReBuyMinus.TabIndex = 11;
			this.btnReBuyMinus.Text = "Re-Buy -";
			this.btnReBuyMinus.UseVisualStyleBackColor = true;
			this.btnReBuyMinus.Click += new System.EventHandler(this.btnReBuyMinus_Click);
			// 
			// btnPlayerOut
			// 
			this.btnPlayerOut.Anchor = System.Windows.Forms.AnchorStyles.Bottom;
			this.btnPlayerOut.Location = new System.Drawing.Point(323, 44);
			this.btnPlayerOut.Name = "btnPlayerOut";
			this.btnPlayerOut.Size = new System.Drawing.Size(111, 23);
			this.btnPlayerOut.TabIndex = 10;
			this.btnPlayerOut.Text = "Player out";
			this.btnPlayerOut.UseVisualStyleBackColor = true;
			this.btnPlayerOut.Click += new System.EventHandler(this.btnPlayerOut_Click);
			// 
			// btnPlayerIn
			// 
			this.btnPlayerIn.Anchor = System.Windows.Forms.AnchorStyles.Bottom;
			this.btnPlayerIn.Location = new System.Drawing.Point(206, 44);
			this.btnPlayerIn.Name = "btnPlayerIn";
			this.btnPlayerIn.Size = new System.Drawing.Size(111, 23);
			this.btnPlayerIn.TabIndex = 9;
			this.btnPlayerIn.Text = "Player In";
			this.btnPlayerIn.UseVisualStyleBackColor = true;
			this.btnPlayerIn.Click += new System.EventHandler(this.btnPlayerIn_Click);
			// 
			// btnPrevLevel
			// 
			this.btnPrevLevel.Anchor = System.Windows.Forms.AnchorStyles.Bottom;
			this.btnPrevLevel.Location = new System.Drawing.Point(150, 15);
			this.btnPrevLevel.Name = "btnPrevLevel";
			this.btnPrevLevel.Size = new System.Drawing.Size(111, 23);
			this.btnPrevLevel.TabIndex = 8;
			this.btnPrevLevel.Text = "Previous level";
			this.btnPrevLevel.UseVisualStyleBackColor = true;
			this.btnPrevLevel.Click += new System.EventHandler(this.btnPrevLevel_Click);
			// 
			// btnPause
			// 
			this.btnPause.Anchor = System.Windows.Forms.AnchorStyles.Bottom;
			this.btnPause.Location = new System.Drawing.Point(267, 15);
			this.btnPause.Name = "btnPause";
			this.btnPause.Size = new System.Drawing.Size(111, 23);
			this.btnPause.TabIndex = 6;
			this.btnPause.Text = "Pause Tournament";
			this.btnPause.UseVisualStyleBackColor = true;
			this.btnPause.Click += new System.EventHandler(this.btnPause_Click);
			// 
			// btnNextLevel
			// 
			this.btnNextLevel.Anchor = System.Windows.Forms.AnchorStyles.Bottom;
			this.btnNextLevel.Location = new System.Drawing.Point(384, 15);
			this.btnNextLevel.Name = "btnNextLevel";
			this.btnNextLevel.Size = new System.Drawing.Size(111, 23);
			this.btnNextLevel.TabIndex = 7;
			this.btnNextLevel.Text = "Next Level";
			this.btnNextLevel.UseVisualStyleBackColor = true;
			this.btnNextLevel.Click += new System.EventHandler(this.btnNextLevel_Click);
			// 
			// splitContainer1
			// 
			this.splitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
			this.splitContainer1.Dock = System.Windows.Forms.DockStyle.Fill;
			this.splitContainer1.Location = new System.Drawing.Point(0, 0);
			this.splitContainer1.Name = "splitContainer1";
			// 
			// splitContainer1.Panel1
			// 
			this.splitContainer1.Panel1.BackgroundImage = ((System.Drawing.Image)(resources.GetObject("splitContainer1.Panel1.BackgroundImage")));
			this.splitContainer1.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch;
			this.splitContainer1.Panel1.Controls.Add(this.panel2);
			this.splitContainer1.Panel1.Controls.Add(this.labTournamentTime);
			this.splitContainer1.Panel1.Controls.Add(this.label22);
			this.splitContainer1.Panel1.Controls.Add(this.labBreakTime);
			this.splitContainer1.Panel1.Controls.Add(this.label20);
			this.splitContainer1.Panel1.Controls.Add(this.label7);
			this.splitContainer1.Panel1.Controls.Add(this.labTotalTime);
			this.splitContainer1.Panel1.Controls.Add(this.labNextBlinds);
			this.splitContainer1.Panel1.Controls.Add(this.label4);
			this.splitContainer1.Panel1.Controls.Add(this.labCurrentBlinds);
			this.splitContainer1.Panel1.Controls.Add(this.label3);
			this.splitContainer1.Panel1.Controls.Add(this.labTotalTimeLabel);
			this.splitContainer1.Panel1.Controls.Add(this.labTimeRemaining);
			// 
			// splitContainer1.Panel2
			// 
			this.splitContainer1.Panel2.BackgroundImage = ((System.Drawing.Image)(resources.GetObject("splitContainer1.Panel2.BackgroundImage")));
			this.splitContainer1.Panel2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch;
			this.splitContainer1.Panel2.Controls.Add(this.panel3);
			this.splitContainer1.Panel2.Controls.Add(this.label38);
			this.splitContainer1.Panel2.Controls.Add(this.labStartingChips);
			this.splitContainer1.Panel2.Controls.Add(this.label37);
			this.splitContainer1.Panel2.Controls.Add(this.label36);
			this.splitContainer1.Panel2.Controls.Add(this.labAddOns);
			this.splitContainer1.Panel2.Controls.Add(this.labReBuys);
			this.splitContainer1.Panel2.Controls.Add(this.label35);
			this.splitContainer1.Panel2.Controls.Add(this.label31);
			this.splitContainer1.Panel2.Controls.Add(this.labTotalStartingChips);
			this.splitContainer1.Panel2.Controls.Add(this.label34);
			this.splitContainer1.Panel2.Controls.Add(this.labAverageChips);
			this.splitContainer1.Panel2.Controls.Add(this.labAddOnChips);
			this.splitContainer1.Panel2.Controls.Add(this.labReBuyChips);
			this.splitContainer1.Panel2.Controls.Add(this.label29);
			this.splitContainer1.Panel2.Controls.Add(this.label30);
			this.splitContainer1.Panel2.Controls.Add(this.labTotalChips);
			this.splitContainer1.Panel2.Controls.Add(this.labPlayersStarted);
			this.splitContainer1.Panel2.Controls.Add(this.label25);
			this.splitContainer1.Panel2.Controls.Add(this.labPlayersLeft);
			this.splitContainer1.Panel2.Controls.Add(this.label21);
			this.splitContainer1.Size = new System.Drawing.Size(1006, 706);
			this.splitContainer1.SplitterDistance = 610;
			this.splitContainer1.TabIndex = 11;
			// 
			// panel2
			// 
			this.panel2.BackColor = System.Drawing.Color.LightSteelBlue;
			this.panel2.Controls.Add(this.label26);
			this.panel2.Dock = System.Windows.Forms.DockStyle.Top;
			this.panel2.ForeColor = System.Drawing.Color.Black;
			this.panel2.Location = new System.Drawing.Point(0, 0);
			this.panel2.Name = "panel2";
			this.panel2.Size = new System.Drawing.Size(606, 59);
			this.panel2.TabIndex = 17;
			// 
			// label26
			// 
			this.label26.AutoSize = true;
			this.label26.Font = new System.Drawing.Font("Arial Black", 20.25F, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.label26.ForeColor = System.Drawing.Color.Black;
			this.label26.Location = new System.Drawing.Point(142, 10);
			this.label26.Name = "label26";
			this.label26.Size = new System.Drawing.Size(337, 38);
			this.label26.TabIndex = 0;
			this.label26.Text = "Tournament Progress";
			// 
			// labTournamentTime
			// 
			this.labTournamentTime.AutoSize = true;
			this.labTournamentTime.Font = new System.Drawing.Font("Microsoft Sans Serif", 36F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.labTournamentTime.ForeColor = System.Drawing.Color.Navy;
			this.labTournamentTime.Location = new System.Drawing.Point(300, 104);
			this.labTournamentTime.Name = "labTournamentTime";
			this.labTournamentTime.Size = new System.Drawing.Size(185, 55);
			this.labTournamentTime.TabIndex = 16;
			this.labTournamentTime.Text = "0:00:00";
			// 
			// label22
			// 
			this.label22.AutoSize = true;
			this.label22.Font = new System.Drawing.Font("Microsoft Sans Serif", 14.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.label22.Location = new System.Drawing.Point(6, 129);
			this.label22.Name = "label22";
			this.label22.Size = new System.Drawing.Size(242, 24);
			this.label22.TabIndex = 15;
			this.label22.Text = "Tournament time played:";
			// 
			// labBreakTime
			// 
			this.labBreakTime.AutoSize = true;
			this.labBreakTime.Font = new System.Drawing.Font("Microsoft Sans Serif", 36F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.labBreakTime.ForeColor = System.Drawing.Color.Red;
			this.labBreakTime.Location = new System.Drawing.Point(300, 164);
			this.labBreakTime.Name = "labBreakTime";
			this.labBreakTime.Size = new System.Drawing.Size(185, 55);
			this.labBreakTime.TabIndex = 13;
			this.labBreakTime.Text = "0:00:00";
			// 
			// label20
			// 
			this.label20.AutoSize = true;
			this.label20.Font = new System.Drawing.Font("Microsoft Sans Serif", 14.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.label20.Location = new System.Drawing.Point(6, 189);
			this.label20.Name = "label20";
			this.label20.Size = new System.Drawing.Size(165, 24);
			this.label20.TabIndex = 11;
			this.label20.Text = "Total break time:";
			// 
			// label7
			// 
			this.label7.AutoSize = true;
			this.label7.Font = new System.Drawing.Font("Microsoft Sans Serif", 14.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.label7.Location = new System.Drawing.Point(6, 249);
			this.label7.Name = "label7";
			this.label7.Size = new System.Drawing.Size(218, 24);
			this.label7.TabIndex = 9;
			this.label7.Text = "Total tournament time:";
			// 
			// labTotalTime
			// 
			this.labTotalTime.AutoSize = true;
			this.labTotalTime.Font = new System.Drawing.Font("Microsoft Sans Serif", 36F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.labTotalTime.ForeColor = System.Drawing.Color.Navy;
			this.labTotalTime.Location = new System.Drawing.Point(300, 224);
			this.labTotalTime.Name = "labTotalTime";
			this.labTotalTime.Size = new System.Drawing.Size(185, 55);
			this.labTotalTime.TabIndex = 10;
			this.labTotalTime.Text = "0:00:00";
			// 
			// labNextBlinds
			// 
			this.labNextBlinds.AutoSize = true;
			this.labNextBlinds.Font = new System.Drawing.Font("Microsoft Sans Serif", 36F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.labNextBlinds.ForeColor = System.Drawing.Color.Navy;
			this.labNextBlinds.Location = new System.Drawing.Point(256, 561);
			this.labNextBlinds.Name = "labNextBlinds";
			this.labNextBlinds.Size = new System.Drawing.Size(91, 55);
			this.labNextBlinds.TabIndex = 5;
			this.labNextBlinds.Text = "0/0";
			// 
			// label4
			// 
			this.label4.AutoSize = true;
			this.label4.Font = new System.Drawing.Font("Microsoft Sans Serif", 14.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.label4.Location = new System.Drawing.Point(6, 586);
			this.label4.Name = "label4";
			this.label4.Size = new System.Drawing.Size(171, 24);
			this.label4.TabIndex = 1;
			this.label4.Text = "Next blind levels:";
			// 
			// labCurrentBlinds
			// 
			this.labCurrentBlinds.AutoSize = true;
			this.labCurrentBlinds.Font = new System.Drawing.Font("Microsoft Sans Serif", 36F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.labCurrentBlinds.ForeColor = System.Drawing.Color.Navy;
			this.labCurrentBlinds.Location = new System.Drawing.Point(256, 501);
			this.labCurrentBlinds.Name = "labCurrentBlinds";
			this.labCurrentBlinds.Size = new System.Drawing.Size(91, 55);
			this.labCurrentBlinds.TabIndex = 4;
			this.labCurrentBlinds.Text = "0/0";
			// 
			// label3
			// 
			this.label3.AutoSize = true;
			this.label3.Font = new System.Drawing.Font("Microsoft Sans Serif", 14.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.label3.Location = new System.Drawing.Point(6, 526);
			this.label3.Name = "label3";
			this.label3.Size = new System.Drawing.Size(197, 24);
			this.label3.TabIndex = 0;
			this.label3.Text = "Current blind levels:";
			// 
			// labTotalTimeLabel
			// 
			this.labTotalTimeLabel.Anchor = (System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
									| System.Windows.Forms.AnchorStyles.Left) 
									| System.Windows.Forms.AnchorStyles.Right));
			this.labTotalTimeLabel.AutoSize = true;
			this.labTotalTimeLabel.Font = new System.Drawing.Font("Microsoft Sans Serif", 15.75F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.labTotalTimeLabel.Location = new System.Drawing.Point(164, 315);
			this.labTotalTimeLabel.Name = "labTotalTimeLabel";
			this.labTotalTimeLabel.Size = new System.Drawing.Size(309, 25);
			this.labTotalTimeLabel.TabIndex = 2;
			this.labTotalTimeLabel.Text = "Time remaining at this level:";
			// 
			// labTimeRemaining
			// 
			this.labTimeRemaining.Anchor = (System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
									| System.Windows.Forms.AnchorStyles.Left) 
									| System.Windows.Forms.AnchorStyles.Right));
			this.labTimeRemaining.AutoSize = true;
			this.labTimeRemaining.Font = new System.Drawing.Font("Microsoft Sans Serif", 108F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.labTimeRemaining.ForeColor = System.Drawing.Color.Navy;
			this.labTimeRemaining.Location = new System.Drawing.Point(29, 324);
			this.labTimeRemaining.Margin = new System.Windows.Forms.Padding(0);
			this.labTimeRemaining.Name = "labTimeRemaining";
			this.labTimeRemaining.Size = new System.Drawing.Size(556, 163);
			this.labTimeRemaining.TabIndex = 3;
			this.labTimeRemaining.Text = "0:20:00";
			this.labTimeRemaining.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			// 
			// panel3
			// 
			this.panel3.BackColor = System.Drawing.Color.LightSteelBlue;
			this.panel3.Controls.Add(this.label39);
			this.panel3.Dock = System.Windows.Forms.DockStyle.Top;
			this.panel3.Location = new System.Drawing.Point(0, 0);
			this.panel3.Name = "panel3";
			this.panel3.Size = new System.Drawing.Size(388, 59);
			this.panel3.TabIndex = 33;
			// 
			// label39
			// 
			this.label39.AutoSize = true;
			this.label39.Font = new System.Drawing.Font("Arial Black", 20.25F, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.label39.ForeColor = System.Drawing.Color.Black;
			this.label39.Location = new System.Drawing.Point(21, 10);
			this.label39.Name = "label39";
			this.label39.Size = new System.Drawing.Size(349, 38);
			this.label39.TabIndex = 1;
			this.label39.Text = "Tournament Statistics";
			// 
			// label38
			// 
			this.label38.AutoSize = true;
			this.label38.Font = new System.Drawing.Font("Microsoft Sans Serif", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.label38.Location = new System.Drawing.Point(3, 320);
			this.label38.Name = "label38";
			this.label38.Size = new System.Drawing.Size(167, 20);
			this.label38.TabIndex = 32;
			this.label38.Text = "Total starting chips:";
			// 
			// labStartingChips
			// 
			this.labStartingChips.AutoSize = true;
			this.labStartingChips.Font = new System.Drawing.Font("Microsoft Sans Serif", 18F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.labStartingChips.ForeColor = System.Drawing.Color.Navy;
			this.labStartingChips.Location = new System.Drawing.Point(270, 162);
			this.labStartingChips.Name = "labStartingChips";
			this.labStartingChips.Size = new System.Drawing.Size(27, 29);
			this.labStartingChips.TabIndex = 31;
			this.labStartingChips.Text = "0";
			// 
			// label37
			// 
			this.label37.AutoSize = true;
			this.label37.Font = new System.Drawing.Font("Microsoft Sans Serif", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.label37.Location = new System.Drawing.Point(3, 259);
			this.label37.Name = "label37";
			this.label37.Size = new System.Drawing.Size(84, 20);
			this.label37.TabIndex = 30;
			this.label37.Text = "Add-Ons:";
			// 
			// label36
			// 
			this.label36.AutoSize = true;
			this.label36.Font = new System.Drawing.Font("Microsoft Sans Serif", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.label36.Location = new System.Drawing.Point(3, 230);
			this.label36.Name = "label36";
			this.label36.Size = new System.Drawing.Size(82, 20);
			this.label36.TabIndex = 29;
			this.label36.Text = "Re-Buys:";
			// 
			// labAddOns
			// 
			this.labAddOns.AutoSize = true;
			this.labAddOns.Font = new System.Drawing.Font("Microsoft Sans Serif", 18F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.labAddOns.ForeColor = System.Drawing.Color.Navy;
			this.labAddOns.Location = new System.Drawing.Point(270, 252);
			this.labAddOns.Name = "labAddOns";
			this.labAddOns.Size = new System.Drawing.Size(27, 29);
			this.labAddOns.TabIndex = 28;
			this.labAddOns.Text = "0";
			// 
			// labReBuys
			// 
			this.labReBuys.AutoSize = true;
			this.labReBuys.Font = new System.Drawing.Font("Microsoft Sans Serif", 18F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.labReBuys.ForeColor = System.Drawing.Color.Navy;
			this.labReBuys.Location = new System.Drawing.Point(270, 223);
			this.labReBuys.Name = "labReBuys";
			this.labReBuys.Size = new System.Drawing.Size(27, 29);
			this.labReBuys.TabIndex = 27;
			this.labReBuys.Text = "0";
			// 
			// label35
			// 
			this.label35.AutoSize = true;
			this.label35.Font = new System.Drawing.Font("Microsoft Sans Serif", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.label35.Location = new System.Drawing.Point(3, 378);
			this.label35.Name = "label35";
			this.label35.Size = new System.Drawing.Size(167, 20);
			this.label35.TabIndex = 26;
			this.label35.Text = "Total Add-On chips:";
			// 
			// label31
			// 
			this.label31.AutoSize = true;
			this.label31.Font = new System.Drawing.Font("Microsoft Sans Serif", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.label31.Location = new System.Drawing.Point(3, 467);
			this.label31.Name = "label31";
			this.label31.Size = new System.Drawing.Size(168, 20);
			this.label31.TabIndex = 22;
			this.label31.Text = "Average chip count:";
			// 
			// labTotalStartingChips
			// 
			this.labTotalStartingChips.AutoSize = true;
			this.labTotalStartingChips.Font = new System.Drawing.Font("Microsoft Sans Serif", 18F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.labTotalStartingChips.ForeColor = System.Drawing.Color.Navy;
			this.labTotalStartingChips.Location = new System.Drawing.Point(270, 313);
			this.labTotalStartingChips.Name = "labTotalStartingChips";
			this.labTotalStartingChips.Size = new System.Drawing.Size(27, 29);
			this.labTotalStartingChips.TabIndex = 18;
			this.labTotalStartingChips.Text = "0";
			// 
			// label34
			// 
			this.label34.AutoSize = true;
			this.label34.Font = new System.Drawing.Font("Microsoft Sans Serif", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.label34.Location = new System.Drawing.Point(3, 349);
			this.label34.Name = "label34";
			this.label34.Size = new System.Drawing.Size(165, 20);
			this.label34.TabIndex = 25;
			this.label34.Text = "Total Re-Buy chips:";
			// 
			// labAverageChips
			// 
			this.labAverageChips.AutoSize = true;
			this.labAverageChips.Font = new System.Drawing.Font("Microsoft Sans Serif", 18F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.labAverageChips.ForeColor = System.Drawing.Color.Navy;
			this.labAverageChips.Location = new System.Drawing.Point(270, 460);
			this.labAverageChips.Name = "labAverageChips";
			this.labAverageChips.Size = new System.Drawing.Size(27, 29);
			this.labAverageChips.TabIndex = 19;
			this.labAverageChips.Text = "0";
			// 
			// labAddOnChips
			// 
			this.labAddOnChips.AutoSize = true;
			this.labAddOnChips.Font = new System.Drawing.Font("Microsoft Sans Serif", 18F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.labAddOnChips.ForeColor = System.Drawing.Color.Navy;
			this.labAddOnChips.Location = new System.Drawing.Point(270, 371);
			this.labAddOnChips.Name = "labAddOnChips";
			this.labAddOnChips.Size = new System.Drawing.Size(27, 29);
			this.labAddOnChips.TabIndex = 24;
			this.labAddOnChips.Text = "0";
			// 
			// labReBuyChips
			// 
			this.labReBuyChips.AutoSize = true;
			this.labReBuyChips.Font = new System.Drawing.Font("Microsoft Sans Serif", 18F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.labReBuyChips.ForeColor = System.Drawing.Color.Navy;
			this.labReBuyChips.Location = new System.Drawing.Point(270, 342);
			this.labReBuyChips.Name = "labReBuyChips";
			this.labReBuyChips.Size = new System.Drawing.Size(27, 29);
			this.labReBuyChips.TabIndex = 23;
			this.labReBuyChips.Text = "0";
			// 
			// label29
			// 
			this.label29.AutoSize = true;
			this.label29.Font = new System.Drawing.Font("Microsoft Sans Serif", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.label29.Location = new System.Drawing.Point(3, 438);
			this.label29.Name = "label29";
			this.label29.Size = new System.Drawing.Size(217, 20);
			this.label29.TabIndex = 20;
			this.label29.Text = "Total chips in tournament:";
			// 
			// label30
			// 
			this.label30.AutoSize = true;
			this.label30.Font = new System.Drawing.Font("Microsoft Sans Serif", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.label30.Location = new System.Drawing.Point(3, 169);
			this.label30.Name = "label30";
			this.label30.Size = new System.Drawing.Size(169, 20);
			this.label30.TabIndex = 21;
			this.label30.Text = "Starting chips each:";
			// 
			// labTotalChips
			// 
			this.labTotalChips.AutoSize = true;
			this.labTotalChips.Font = new System.Drawing.Font("Microsoft Sans Serif", 18F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.labTotalChips.ForeColor = System.Drawing.Color.Navy;
			this.labTotalChips.Location = new System.Drawing.Point(270, 431);
			this.labTotalChips.Name = "labTotalChips";
			this.labTotalChips.Size = new System.Drawing.Size(27, 29);
			this.labTotalChips.TabIndex = 17;
			this.labTotalChips.Text = "0";
			// 
			// labPlayersStarted
			// 
			this.labPlayersStarted.AutoSize = true;
			this.labPlayersStarted.Font = new System.Drawing.Font("Microsoft Sans Serif", 18F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.labPlayersStarted.ForeColor = System.Drawing.Color.Navy;
			this.labPlayersStarted.Location = new System.Drawing.Point(270, 104);
			this.labPlayersStarted.Name = "labPlayersStarted";
			this.labPlayersStarted.Size = new System.Drawing.Size(27, 29);
			this.labPlayersStarted.TabIndex = 16;
			this.labPlayersStarted.Text = "0";
			// 
			// label25
			// 
			this.label25.AutoSize = true;
			this.label25.Font = new System.Drawing.Font("Microsoft Sans Serif", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.label25.Location = new System.Drawing.Point(3, 111);
			this.label25.Name = "label25";
			this.label25.Size = new System.Drawing.Size(134, 20);
			this.label25.TabIndex = 15;
			this.label25.Text = "Players started:";
			// 
			// labPlayersLeft
			// 
			this.labPlayersLeft.AutoSize = true;
			this.labPlayersLeft.Font = new System.Drawing.Font("Microsoft Sans Serif", 18F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.labPlayersLeft.ForeColor = System.Drawing.Color.Navy;
			this.labPlayersLeft.Location = new System.Drawing.Point(270, 133);
			this.labPlayersLeft.Name = "labPlayersLeft";
			this.labPlayersLeft.Size = new System.Drawing.Size(27, 29);
			this.labPlayersLeft.TabIndex = 14;
			this.labPlayersLeft.Text = "0";
			// 
			// label21
			// 
			this.label21.AutoSize = true;
			this.label21.Font = new System.Drawing.Font("Microsoft Sans Serif", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((System.Byte)(0)));
			this.label21.Location = new System.Drawing.Point(3, 140);
			this.label21.Name = "label21";
			this.label21.Size = new System.Drawing.Size(155, 20);
			this.label21.TabIndex = 12;
			this.label21.Text = "Players remaining:";
			// 
			// timerPoker
			// 
			this.timerPoker.Interval = 1000;
			this.timerPoker.Tick += new System.EventHandler(this.timerPoker_Tick);
			// 
			// PokerMain
			// 
			this.ClientSize = new System.Drawing.Size(1016, 734);
			this.Controls.Add(this.tabMain);
			this.Icon = ((System.Drawing.Icon)(resources.GetObject("$this.Icon")));
			this.Name = "PokerMain";
			this.Text = "QZ Poker tournament v1.3";
			this.Load += new System.EventHandler(this.PokerMain_Load);
			this.tabMain.ResumeLayout(false);
			this.tabBasicSetup.ResumeLayout(false);
			this.groupBox2.ResumeLayout(false);
			this.groupBox2.PerformLayout();
			this.groupBox1.ResumeLayout(false);
			this.groupBox1.PerformLayout();
			this.tabBlinds.ResumeLayout(false);
			this.tabTimer.ResumeLayout(false);
			this.panel1.ResumeLayout(false);
			this.splitContainer1.Panel1.ResumeLayout(false);
			this.splitContainer1.Panel1.PerformLayout();
			this.splitContainer1.Panel2.ResumeLayout(false);
			this.splitContainer1.Panel2.PerformLayout();
			this.splitContainer1.ResumeLayout(false);
			this.panel2.ResumeLayout(false);
			this.panel2.PerformLayout();
			this.panel3.ResumeLayout(false);
			this.panel3.PerformLayout();
			this.ResumeLayout(false);

		}
		#endregion Windows Form Designer generated code

		#region Properties

		/// <summary>
		/// Number of players property definitions.
		/// </summary>
		public int NumOfPlayers 
		{
			get { return numOfPlayers; }
			set 
			{ 
				// The value is stored before validation because the validator reads it back
				// through the getter. Validation only warns and refocuses the box: the value is
				// kept and shown either way.
				numOfPlayers = value;
				this.validateNumOfPlayers();
				this.txtNumOfPlayers.Text = numOfPlayers.ToString();

				// Player count feeds both the starting chip total and the buy-in part of the prize
				// pool, so both are recomputed here.
				this.calculatePrizePool();
			}
		}

		/// <summary>
		/// Starting chip property definitions.
		/// </summary>
		public int StartingChips 
		{
			get { return startingChips; }
			set 
			{ 
				startingChips = value;
				this.validateStartingChips();
				txtStartingChips.Text = startingChips.ToString();

				this.calculatePrizePool();
			}
		}

		/// <summary>
		/// ReBuy chips property definitions.
		/// </summary>
		public int ReBuyChips 
		{
			get { return reBuyChips; }
			set 
			{ 
				reBuyChips = value;
				// Unlike StartingChips, this does not recompute; labReBuyChips is recalculated
				// from this value only when a re-buy button is pressed.
				txtReBuyChips.Text = reBuyChips.ToString();
			}
		}

		/// <summary>
		/// ReBuy cost property definitions.
		/// </summary>
		public double ReBuyCost 
		{
			get { return reBuyCost; }
			set 
			{ 
				reBuyCost = value;
				// Shown with the "C2" currency format; the Leave handler strips a "£" from this
				// text before parsing it back.
				txtReBuyCost.Text = reBuyCost.ToString("C2");
			}
		}

		/// <summary>
		/// Add-On chips property definitions.
		/// </summary>
		public int AddOnChips 
		{
			get { return addOnChips; }
			set 
			{ 
				addOnChips = value;
				// No recompute here; add-on chip totals change only through the add-on buttons.
				txtAddOnChips.Text = addOnChips.ToString();
			}
		}

		/// <summary>
		/// Add-On cost property definitions.
		/// </summary>
		public double AddOnCost 
		{
			get { return addOnCost; }
			set 
			{ 
				addOnCost = value;
				// Not followed by calculatePrizePool, so a new add-on cost reaches the prize pool
				// on the next recompute.
				txtAddOnCost.Text = addOnCost.ToString("C2");
			}
		}

		/// <summary>
		/// Buy-In property definitions.
		/// </summary>
		public double BuyIn 
		{
			get { return buyIn; }
			set 
			{ 
				buyIn = value;
				this.validateBuyIn();
				// Written back as currency text; txtBuyIn_Leave removes the "£" before the next
				// parse.
				txtBuyIn.Text = buyIn.ToString("C2");

				this.calculatePrizePool();
			}
		}

		/// <summary>
		/// Donated amont property definitions.
		/// </summary>
		public double Donated 
		{
			get { return donated; }
			set 
			{ 
				donated = value;
				// A negative amount triggers a warning but is still stored and added to the pool.
				this.validateDonated();
				txtDonated.Text = donated.ToString("C2");

				this.calculatePrizePool();
			}
		}

		/// <summary>
		/// Percentage of 1st place property definitions.
		/// </summary>
		public int Percent1 
		{
			get { return percent1; }
			set 
			{
				percent1 = value;
				// The text box still holds the typed value that the Leave handler parsed, so the
				// sum includes it. For example 80 + 30 = 110 exceeds 100, so a message appears and
				// focus returns to this box, but the value stays.
				if (this.validatePercentage())
					txt1stPer.Focus();

				// Rewriting the box normalises the text, for example "080" becomes "80".
				txt1stPer.Text = percent1.ToString();
				this.calculatePrizePool();
			}
		}

		/// <summary>
		/// Percentage of 2nd place property definitions.
		/// </summary>
		public int Percent2
		{
			get { return percent2; }
			set 
			{ 
				percent2 = value;
				if (this.validatePercentage())
					txt2ndPer.Focus();

				txt2ndPer.Text = percent2.ToString();
				this.calculatePrizePool();
			}
		}

		/// <summary>
		/// Percentage of 3rd place property definitions.
		/// </summary>
		public int Percent3 
		{
			get { return percent3; }
			set 
			{ 
				percent3 = value;
				if (this.validatePercentage())
					txt3rdPer.Focus();

				txt3rdPer.Text = percent3.ToString();
				this.calculatePrizePool();
			}
		}

		/// <summary>
		/// Percentage of 4th place property definitions.
		/// </summary>
		public int Percent4 
		{
			get { return percent4; }
			set 
			{ 
				percent4 = value; 
				if (this.validatePercentage())
					txt4thPer.Focus();

				txt4thPer.Text = percent4.ToString();
				this.calculatePrizePool();
			}
		}

		/// <summary>
		/// Percentage of 5th place property definitions.
		/// </summary>
		public int Percent5 
		{
			get { return percent5; }
			set 
			{ 
				percent5 = value;
				if (this.validatePercentage())
					txt5thPer.Focus();

				txt5thPer.Text = percent5.ToString();
				this.calculatePrizePool();
			}
		}

		/// <summary>
		/// Percentage of 6th place property definitions.
		/// </summary>
		public int Percent6 
		{
			get { return percent6; }
			set 
			{
				percent6 = value;
				if (this.validatePercentage())
					txt6thPer.Focus();

				txt6thPer.Text = percent6.ToString();
				this.calculatePrizePool();
			}
		}

		/// <summary>
		/// Percentage of 7th place property definitions.
		/// </summary>
		public int Percent7 
		{
			get { return percent7; }
			set 
			{ 
				percent7 = value;
				if (this.validatePercentage())
					txt7thPer.Focus();

				txt7thPer.Text = percent7.ToString();
				this.calculatePrizePool();
			}
		}

		/// <summary>
		/// Percentage of 8th place property definitions.
		/// </summary>
		public int Percent8 
		{
			get { return percent8; }
			set 
			{
				percent8 = value;
				if (this.validatePercentage())
					txt8thPer.Focus();

				txt8thPer.Text = percent8.ToString();
				this.calculatePrizePool();
			}
		}

		/// <summary>
		/// Percentage of 9th place property definitions.
		/// </summary>
		public int Percent9 
		{
			get { return percent9; }
			set 
			{ 
				percent9 = value;
				if (this.validatePercentage())
					txt9thPer.Focus();

				txt9thPer.Text = percent9.ToString();
				this.calculatePrizePool();
			}
		}

		/// <summary>
		/// Current blinds file property definitions.
		/// </summary>
		public string CurrentFilePath 
		{
			get { return currentFilePath; }
			// Set once in PokerMain_Load; used by both the read and the rewrite of the blinds
			// file.
			set { currentFilePath = value; }
		}
		#endregion Properties

		#region Constructor
		/// <summary>
		/// Only builds and wires the controls; the rest of the setup waits for the Load event.
		/// </summary>
		public PokerMain()
		{
			//
			// Required for Windows Form Designer support
			//
			InitializeComponent();
		}
		#endregion Constructor

		#region Form Event
		private void PokerMain_Load(object sender, EventArgs e)
		{
			//Create new collection instance.
			blindsAL = new ArrayList();

			//Build the path of the blinds file
			string startLoc = System.Environment.CurrentDirectory;
			// Built from the working directory at launch, not the executable's folder, so where
			// the program is started from decides which file is used.
			CurrentFilePath = startLoc + @"\Files\blinds.csv";

			//Load the blinds into the array list and the list view.
			loadBlindsList();

			//Set the timer form labels
			labTotalTime.Text = "0:00:00";
			labBreakTime.Text = "0:00:00";
			// The level must be 1 before setPokerTimerValues so that the first row is shown as
			// current and the second as next.
			currentLevel = 1;
			tournamentPaused = false;
			
			//Populate the timer labels
			setPokerTimerValues();

			//Disable button controls
			btnPause.Enabled = false;
			// Timer-tab controls stay disabled until btnStart_Click validates the setup.
			btnPrevLevel.Enabled = false;
			btnNextLevel.Enabled = false;
			btnPlayerIn.Enabled = false;
			btnPlayerOut.Enabled = false;
			btnReBuyMinus.Enabled = false;
			btnReBuyPlus.Enabled = false;
			btnAddOnMinus.Enabled = false;
			btnAddOnPlus.Enabled = false;

			//Initialize basic object fields.
			BuyIn = 5;
			Donated = 0;
			// Set after BuyIn, so the buy-in total is 0 × 5 until this line and 5 × 5 = 25
			// afterwards.
			NumOfPlayers = 5;
			StartingChips = 5000;
			ReBuyChips = 5000;
			ReBuyCost = 5;
			AddOnChips = 10000;
			AddOnCost = 10;

			//Initialize Timer object fields.
			labPlayersLeft.Text = NumOfPlayers.ToString();
			labPlayersStarted.Text = NumOfPlayers.ToString();
			labStartingChips.Text = StartingChips.ToString();

			//Set the payout percentage.
			txt1stPer.Text = "80";
			txt2ndPer.Text = "20";
			this.calculatePrizePool();

			//Set focus to the number of players.
			txtNumOfPlayers.Focus();
			txtNumOfPlayers.Select();
		}
		#endregion Form Event

		#region Private Methods
		/// <summary>
		/// Validate that the user has entered the correct information.
		/// </summary>
		/// <returns>True if there is an error.</returns>
		private bool validateTournament()
		{
			// Starts as true so each early return reports failure. The first failing check
			// returns, so only its message box is shown.
			bool blError = true;

			//Check that there are 2 or more players entered.
			if (validateNumOfPlayers())
				return blError;

			//Check that the buy in amount is not negative
			if (validateBuyIn())
				return blError;

			//Check that the donated amount is not negative
			if (validateDonated())
				return blError;

			//Check that there are at least 2 starting chips
			if (validateStartingChips())
				return blError;

			// Reached only when all four checks pass.
			blError = false;				
			return blError;
		}

		/// <summary>
		/// Check that the number of players are above 1.
		/// </summary>
		/// <returns>True if invalid.</returns>
		private bool validateNumOfPlayers()
		{
			// Called both from the NumOfPlayers setter and from validateTournament, so a bad count
			// can be reported on leaving the box and again on Start.
			bool blError = false;

			//Validate the number of players is above 1
			if (NumOfPlayers <= 1) 
			{
				// Both 0 and 1 fail, since the test is count <= 1.
				MessageBox.Show("Please enter a number of players greater than 1.", "QZ Poker tournament");
				txtNumOfPlayers.Focus();
				blError = true;
			}
			return blError;
		}

		/// <summary>
		/// Check that the starting chips are at least 2.
		/// </summary>
		/// <returns>True if invalid.</returns>
		private bool validateStartingChips()
		{
			// Values 0 and 1 fail; 2 passes.
			bool blError = false;

			//Validate the starting chips are not below 2
			if (StartingChips < 2) 
			{
				MessageBox.Show("Please enter an amount of chips greater than 2.", "QZ Poker tournament");
				txtStartingChips.Focus();
				blError = true;
			}
			return blError;
		}

		/// <summary>
		/// Check that the buy in amount is not negative.
		/// </summary>
		/// <returns>True if invalid.</returns>
		private bool validateBuyIn()
		{
			// A buy-in of exactly 0 passes; only negative amounts fail.
			bool blError = false;

			//Validate the buy in field is not negative.
			if (BuyIn < 0) 
			{
				MessageBox.Show("Please enter a Buy in amount greater than 0.", "QZ Poker tournament");
				txtBuyIn.Focus();
				blError = true;
			}
			return blError;
		}

		/// <summary>
		/// Check that the donated amount is not negative.
		/// </summary>
		/// <returns>True if invalid.</returns>
		private bool validateDonated()
		{
			// Zero donations pass; only negative amounts fail.
			bool blError = false;

			//Validate the donated field is not negative.
			if (Donated < 0) 
			{
				MessageBox.Show("Please enter a Donated amount greater than 0.", "QZ Poker tournament");
				txtDonated.Focus();
				blError = true;
			}
			return blError;
		}

		/// <summary>
		/// Check that the percentages do not exceed 100.
		/// </summary>
		/// <returns>True if invalid.</returns>
		private bool validatePercentage()
		{
			// Returns true when there is an error, which the Percent setters use to put focus
			// back.
			bool pbError = false;
			// Every box is parsed, so non-numeric text in any of them throws FormatException. The
			// Leave handler that triggered the setter catches it and reports a percentage error. A
			// total of exactly 100 passes.
			if (Convert.ToInt32(txt1stPer.Text) + Convert.ToInt32(txt2ndPer.Text) + Convert.ToInt32(txt3rdPer.Text) + Convert.ToInt32(txt4thPer.Text) + Convert.ToInt32(txt5thPer.Text) + Convert.ToInt32(txt6thPer.Text) + Convert.ToInt32(txt7thPer.Text) + Convert.ToInt32(txt8thPer.Text) + Convert.ToInt32(txt9thPer.Text) > 100)
			{
				MessageBox.Show("The total percentage cannot exceed 100.");
				pbError = true;
			}
			return pbError;
		}

		/// <summary>
		/// Calculate the prize pool based on the Number of players multiplied
		/// by the Buy in amount, the re-buys, the add-ons and the donations if any were made by the organiser.
		/// </summary>
		private void calculatePrizePool()
		{
			//Update the starting chip label
			labStartingChips.Text = StartingChips.ToString();

			//Calculate the total starting chip value ie numOfPLayers * StartingChips
			int total1 = (numOfPlayers * startingChips);
			// Uses the backing fields directly; for example 10 players × 5000 chips = 50000.
			labTotalStartingChips.Text = total1.ToString();

			//Read the re-buy and add-on chips, which show N/A when disabled
			int reBuyChipsInPlay;
			// The return value is ignored: "N/A" fails to parse and leaves 0, so disabled re-buys
			// and add-ons add no chips.
			int.TryParse(this.labReBuyChips.Text, out reBuyChipsInPlay);
			int addOnChipsInPlay;
			int.TryParse(this.labAddOnChips.Text, out addOnChipsInPlay);

			//Calculate the total chip value in play ie total1 + reBuys + addOns
			int total2 = total1 + reBuyChipsInPlay + addOnChipsInPlay;
			// Example: 50000 starting + 15000 re-buy + 20000 add-on = 85000 chips, written to both
			// the setup box and the timer label.
			labTotalChips.Text = total2.ToString();
			txtTotalChips.Text = total2.ToString();

			//Calculate the average chip count ie total2 / playersRemaining
			int temp = Convert.ToInt32(this.labPlayersLeft.Text);
			// labPlayersLeft can read "0" before it is first set, so 0 is replaced by 1 to avoid
			// dividing by zero.
			if (temp == 0)
				temp = 1;
			// Integer division truncates; 85000 chips over 6 players shows 14166.
			int total3 = total2 / temp;
			labAverageChips.Text = total3.ToString();

			//Calculate the BuyIn total ie number of players in * the buy in amount
			double buyTotal = (buyIn * numOfPlayers);

			//Get the Re-Buy totals.
			int reBuyCount;
			// "N/A" parses to 0 here too, so disabled re-buys add no money.
			int.TryParse(labReBuys.Text, out reBuyCount);
			// Example: 3 re-buys × 5.00 = 15.00.
			double reBuyTotal = reBuyCount * this.ReBuyCost;

			//Get the Add-On totals.
			int addOnCount;
			int.TryParse(labAddOns.Text, out addOnCount);
			double addOnTotal = addOnCount * this.AddOnCost;

			//Calculate the prize pool
			double totalPrizePool = buyTotal + reBuyTotal + addOnTotal + donated;
			// Pool = buy-ins + re-buys + add-ons + donations; with 10 × 5 + 15 + 2 × 10 + 0 the
			// pool is 85.00.
			txtPrizePool.Text = totalPrizePool.ToString("C2");

			//Calculate the total percentage ie percent1 + percent2 + percent3
			int totalPercent = Convert.ToInt32(txt1stPer.Text) + Convert.ToInt32(txt2ndPer.Text) + Convert.ToInt32(txt3rdPer.Text) + Convert.ToInt32(txt4thPer.Text) + Convert.ToInt32(txt5thPer.Text) + Convert.ToInt32(txt6thPer.Text) + Convert.ToInt32(txt7thPer.Text) + Convert.ToInt32(txt8thPer.Text) + Convert.ToInt32(txt9thPer.Text);
			// Only the displayed total; the over-100 rule is enforced in validatePercentage.
			txtTotPer.Text = totalPercent.ToString();

			//Calculate the 1st place payout ie prize pool / 100 * percentage and format the result into readable format
			double first = (totalPrizePool / 100) * Convert.ToDouble(txt1stPer.Text);
			// Each place gets pool / 100 × its percentage; 85.00 / 100 × 80 = 68.00.
			txt1stPay.Text = first.ToString("C2");

			//Calculate the 2nd place payout ie prize pool / 100 * percentage and format the result into readable format
			double second = totalPrizePool/100 * Convert.ToDouble(txt2ndPer.Text);
			txt2ndPay.Text = second.ToString("C2");

			//Calculate the 3rd place payout ie prize pool / 100 * percentage and format the result into readable format
			double third = totalPrizePool/100 * Convert.ToDouble(txt3rdPer.Text);
			txt3rdPay.Text = third.ToString("C2");

			//Calculate the 4th place payout ie prize pool / 100 * percentage and format the result into readable format
			double fourth = totalPrizePool/100 * Convert.ToDouble(txt4thPer.Text);
			txt4thPay.Text = fourth.ToString("C2");

			//Calculate the 5th place payout ie prize pool / 100 * percentage and format the result into readable format
			double fifth = totalPrizePool/100 * Convert.ToDouble(txt5thPer.Text);
			txt5thPay.Text = fifth.ToString("C2");

			//Calculate the 6th place payout ie prize pool / 100 * percentage and format the result into readable format
			double sixth = totalPrizePool/100 * Convert.ToDouble(txt6thPer.Text);
			txt6thPay.Text = sixth.ToString("C2");

			//Calculate the 7th place payout ie prize pool / 100 * percentage and format the result into readable format
			double seventh = totalPrizePool/100 * Convert.ToDouble(txt7thPer.Text);
			txt7thPay.Text = seventh.ToString("C2");

			//Calculate the 8th place payout ie prize pool / 100 * percentage and format the result into readable format
			double eigth = totalPrizePool/100 * Convert.ToDouble(txt8thPer.Text);
			txt8thPay.Text = eigth.ToString("C2");

			//Calculate the 9th place payout ie prize pool / 100 * percentage and format the result into readable format
			double ninth = totalPrizePool/100 * Convert.ToDouble(txt9thPer.Text);
			txt9thPay.Text = ninth.ToString("C2");

			//Calculate the total payout ie first + second + third
			double totalPay = first + second + third + fourth + fifth + sixth + seventh + eigth + ninth;
			txtTotPay.Text = totalPay.ToString("C2");
		}
		#endregion Private Methods

		#region Click Events
		private void tabBasicSetup_Click(object sender, EventArgs e)
		{
			MessageBox.Show("In Basic setup tab");
		}

		private void tabMain_Selecting(object sender, System.Windows.Forms.TabControlCancelEventArgs e)
		{
			// TabPage.ToString() returns "TabPage: {" plus the tab's Text plus "}", so these cases
			// match the tab captions; renaming a tab silently stops its case from running. The
			// Timer tab has no case.
			switch (e.TabPage.ToString()) 
			{
				case "TabPage: {Basic setup}" :
					txtNumOfPlayers.Focus();
					txtNumOfPlayers.Select();
					break;
				case "TabPage: {Blinds}" :
					lstBlinds.Focus();
					lstBlinds.Select();
					// Preselecting the first row gives the Edit and Delete buttons a selection to
					// act on.
					if (lstBlinds.Items.Count > 0)
						lstBlinds.Items[0].Selected = true;
					break;
			}
		}

		private void btnStart_Click(object sender, System.EventArgs e)
		{
			//Check for errors, then exit this method if there is an error.
			bool blError = this.validateTournament();
			// validateTournament has already shown the reason, so the handler just stops.
			if(blError)
				return;

			//Set up the initial tournament stats
			currentLevel = 1;
			// Reloads the first level's full time and blinds onto the timer tab.
			this.setPokerTimerValues();
			labTotalTime.Text = "0:00:00";
			labAddOns.Text = "0";
			labAddOnChips.Text = "0";

			//Update the starting timer values
			labPlayersLeft.Text = NumOfPlayers.ToString();
			labPlayersStarted.Text = NumOfPlayers.ToString();

			//Enable controls within the timer tab
			timerPoker.Enabled = true;
			btnPause.Enabled = true;
			btnPrevLevel.Enabled = true;
			btnNextLevel.Enabled = true;
			// Disabled because players left already equals the starting count, which is Player
			// In's upper bound.
			btnPlayerIn.Enabled = false;
			btnPlayerOut.Enabled = true;

			//Enable the Re-Buys unless they are set to 0
			if (this.ReBuyChips > 0 && this.ReBuyCost > 0) 
			{
				this.labReBuys.Text = "0";
				this.labReBuyChips.Text = "0";
				this.btnReBuyMinus.Enabled = true;
				this.btnReBuyPlus.Enabled = true;
			} else {
				this.labReBuys.Text = "N/A";
				this.labReBuyChips.Text = "N/A";
				this.btnReBuyMinus.Enabled = false;
				this.btnReBuyPlus.Enabled = false;
			}

			//Enable the Add-Ons unless they are set to 0
			if (this.AddOnChips > 0 && this.AddOnCost > 0) 
			{
				this.labAddOns.Text = "0";
				this.labAddOnChips.Text = "0";
				this.btnAddOnMinus.Enabled = true;
				this.btnAddOnPlus.Enabled = true;
			} else {
				this.labAddOns.Text = "N/A";
				this.labAddOnChips.Text = "N/A";
				this.btnAddOnMinus.Enabled = false;
				this.btnAddOnPlus.Enabled = false;
			}

			//Select the Timer tab.
			tabMain.SelectedTab = tabTimer;

			//Calculate the starting chips
			calculatePrizePool();
		}

		private void setPokerTimerValues()
		{
			string label1 = "";
			string label2 = "";

			// Reads lstBlinds rather than blindsAL; the two agree because loadArrayIntoList
			// rebuilds the list after every change.
			int count = lstBlinds.Items.Count;
			int min = 0;
			int sec = 0;
			int secs = 0;

			// Level n uses row n-1, so level 1 is the first row.
			if ((currentLevel - 1) < count)
			{		
				ListViewItem lvIt;

				lvIt = lstBlinds.Items[(currentLevel - 1)];
				label1 = lvIt.SubItems[0].Text;
				label2 = lvIt.SubItems[1].Text;
				// The third column holds minutes, which the loop below splits into hours and
				// minutes.
				secs = Convert.ToInt32(lvIt.SubItems[2].Text);

				//Split the level time into hours and minutes.
				min = 0;
				// Subtracts 60 per hour: 90 gives min 1 and sec 30, so the display is "1:30:00";
				// 45 gives "0:45:00".
				while (secs > 59)
				{
					min++;
					secs = secs -60;
				}
				sec = secs;

				//Create a string from the min and secs variable, add a 0 infront of the seconds variable if needbe.
				string strMin = min.ToString();
				string strSecs = sec.ToString();
				// Pads the minutes so 65 shows "1:05:00", the H:MM:SS shape that the tick handler
				// parses.
				if (strSecs.Length < 2)
					strSecs = "0" + strSecs;
				labTimeRemaining.Text = strMin + ":" + strSecs + ":00";
				labCurrentBlinds.Text = label1 + " / " + label2;
			} else {
				labCurrentBlinds.Text = "Finished";
			}

			// currentLevel used as a 0-based index is the row after the current one; at the last
			// level this is out of range, so "Finished" is shown.
			if (currentLevel < count)
			{		
				ListViewItem lvIt;

				lvIt = lstBlinds.Items[(currentLevel)];
				label1 = lvIt.SubItems[0].Text;
				label2 = lvIt.SubItems[1].Text;

				labNextBlinds.Text = label1 + " / " + label2;
			} else {
				labNextBlinds.Text = "Finished";
			}
		}

		/// <summary>
		/// Load the blinds file and populate the array List blindsAL.
		/// Remove and add values from array to the list view then close streams.
		/// </summary>
		private void loadBlindsList()
		{
			string str = "";
			// OpenOrCreate creates an empty file if none exists, so the blinds list starts empty;
			// ReadWrite sharing lets another handle open the file at the same time.
			FileStream fStream = new FileStream(CurrentFilePath, FileMode.OpenOrCreate, 
																FileAccess.Read, FileShare.ReadWrite);
			StreamReader sReader = new StreamReader(fStream);
			try
			{
				while ((str = sReader.ReadLine()) != null) 
				{
					// Blank lines are skipped. Every other line must hold three comma-separated
					// integers, or the conversion throws out of PokerMain_Load after the finally
					// block closes the streams.
					if (str != "") 
					{
						string[] rec = str.Split(',');
						add_blindsAL(Convert.ToInt32(rec[0]), Convert.ToInt32(rec[1]), Convert.ToInt32(rec[2]));
						rec = null;
					}
				}
			}
			finally
			{
				sReader.Close();
				fStream.Close();
			}
			sReader = null;
			fStream = null;
			// ArrayList.Sort orders the entries by their own comparison, so the list view follows
			// that order rather than the order of lines in the file.
			blindsAL.Sort();
			// Refills the list view so its row indices match blindsAL.
			loadArrayIntoList();
		}

		/// <summary>
		/// Add the blind level to the blindsAL array list.
		/// </summary>
		/// <param name="smallBlind">The small blind of the level.</param>
		/// <param name="bigBlind">The big blind of the level.</param>
		/// <param name="time">The length of the level in minutes.</param>
		private void add_blindsAL(int smallBlind, int bigBlind, int time)
		{
			// A new object for each level; it is appended unsorted, and every caller sorts
			// afterwards.
			BlindsLayout blLayout = new BlindsLayout();
			blLayout.blSmallBlind = smallBlind;
			blLayout.blBigBlind = bigBlind;
			blLayout.blTime = time;
			blindsAL.Add(blLayout);
			blLayout = null;
		}

		/// <summary>
		/// Clear the list view. Check each item within the array list 
		/// and load it into the list view.
		/// </summary>
		private void loadArrayIntoList()
		{
			//Clear the list view.
			lstBlinds.Items.Clear();

			// Pre-increment starting at -1 visits indices 0 to Count-1; an empty list adds no
			// rows.
			int index = -1;
			int upperBound = blindsAL.Count;
			while (++index < upperBound) 
			{
				//Get an item out of the collection and convert it.
				BlindsLayout objBlindsLayout = (BlindsLayout)blindsAL[index];

				//Load the item.
				ListViewItem newItem = new ListViewItem(objBlindsLayout.blSmallBlind.ToString());
				// Column order small blind, big blind, minutes is what setPokerTimerValues reads
				// as SubItems 0, 1 and 2.
				newItem.SubItems.Add(objBlindsLayout.blBigBlind.ToString());
				newItem.SubItems.Add(objBlindsLayout.blTime.ToString());
				lstBlinds.Items.Add(newItem);
				newItem = null;
				objBlindsLayout = null;
			}
		}

		/// <summary>
		/// Write the ArrayList into the blinds file.
		/// </summary>
		private void writeArrayListToFile()
		{
			//Open a file stream and stream write based upon that file location.
			FileStream fStream = new FileStream(CurrentFilePath, FileMode.Create, 
														FileAccess.Write, FileShare.ReadWrite);
			// FileMode.Create replaces the whole file, and each line has the same "small,big,time"
			// shape that loadBlindsList parses.
			StreamWriter sWriter = new StreamWriter(fStream, Encoding.UTF8, 1000);

			//Process the array list each array list value into a text file
			int index = -1;
			int upperBound = blindsAL.Count;
			while (++index < upperBound) 
			{
				//Get an item out of the collection and convert it.
				BlindsLayout objBlindsLalyout = (BlindsLayout)blindsAL[index];

				//Write
				sWriter.WriteLine(objBlindsLalyout.blSmallBlind.ToString() + "," + objBlindsLalyout.blBigBlind.ToString() + "," + objBlindsLalyout.blTime.ToString());
				objBlindsLalyout = null;
			}

			//Flush the filestream and streamwriter.
			sWriter.Flush();
			sWriter.Close();
			sWriter = null;
			fStream.Close();
			fStream = null;
		}

		private void editBlindsItem()
		{
			//Error handling
			int itemNo;
			try 
			{
				// With nothing selected, indexing item 0 throws ArgumentOutOfRangeException, which
				// the catch below turns into the "no item" message.
				lstBlinds.SelectedItems[0].ToString();
				// The row index is also the blindsAL index because the list view is rebuilt in
				// blindsAL order.
				itemNo = lstBlinds.SelectedIndices[0];
			} 
			catch (System.ArgumentOutOfRangeException) 
			{
				MessageBox.Show("No item was selected in the list", "QZ Poker Tournament");
				lstBlinds.Focus();
				lstBlinds.Select();
				if (lstBlinds.Items.Count > 0)
					lstBlinds.Items[0].Selected = true;
				return;
			}

			//Create an object and cast the array list value into the object
			BlindsLayout objBlindsLayout = (BlindsLayout)blindsAL[itemNo];

			//Create a new Instance of the blinds form for edit mode
			Blinds frmBlinds = new Blinds();
			// In edit mode the blind boxes are disabled, so only the level length can change.
			frmBlinds.Mode.Edit = true;
			frmBlinds.txtBigBlind.Enabled = false;
			frmBlinds.txtSmallBlind.Enabled = false;
			frmBlinds.txtTime.Enabled = true;
			frmBlinds.SmallBlind = objBlindsLayout.blSmallBlind;
			frmBlinds.BigBlind = objBlindsLayout.blBigBlind;
			frmBlinds.Time = objBlindsLayout.blTime;

			// Loops until the dialog returns a final status: 2 returns without changes, any other
			// non-zero value reopens the dialog, and 0 applies the edit and leaves.
			do 
			{
				//Show the form to decide whether this is going to edit or update the array list.
				frmBlinds.ShowDialog();

				//If cancel was selected then return
				if (frmBlinds.errStatus == 2) 
				{
					return;
				}

				//If an error was recorded then restart the process, otherwise write to file.
				else if (frmBlinds.errStatus != 0)
				{
					// In a do-while(true), continue returns to the top and shows the dialog again.
					continue;
				}

				//Update the list and write to the file
				else if (frmBlinds.errStatus == 0)
				{
					// The old entry is replaced rather than changed in place, so re-sorting puts
					// the edited level in its proper position before the view and file are
					// rebuilt.
					blindsAL.Remove(objBlindsLayout);
					add_blindsAL(frmBlinds.SmallBlind, frmBlinds.BigBlind, frmBlinds.Time);
					blindsAL.Sort();

					this.loadArrayIntoList();
					this.writeArrayListToFile();
				}
				break;

			} while (true);

			objBlindsLayout = null;
		}

		#endregion Click Events



		#region Item click

		private void lstBlinds_SelectedIndexChanged(object sender, System.EventArgs e)
		{
			//Do nothing at this moment in time
		}

		private void btnInsertItem_Click(object sender, System.EventArgs e)
		{
			//Create a new Instance of the blinds form for insert mode
			Blinds frmBlinds = new Blinds();
			// Insert mode opens with all three fields at 0; the same status loop as editing
			// decides when to add.
			frmBlinds.Mode.Insert = true;
			frmBlinds.SmallBlind = 0;
			frmBlinds.BigBlind = 0;
			frmBlinds.Time = 0;

			do 
			{
				//Show the form to decide whether this is going to update the array list.
				frmBlinds.ShowDialog();

				//If cancel was selected then return
				if (frmBlinds.errStatus == 2) 
				{
					return;
				}

				//If an error was recorded then restart the process, otherwise write to file.
				else if (frmBlinds.errStatus != 0)
				{
					continue;
				}
				else if (frmBlinds.errStatus == 0)
				{
					// The new level is appended, then sorted into place, shown and saved.
					add_blindsAL(frmBlinds.SmallBlind, frmBlinds.BigBlind, frmBlinds.Time);
					blindsAL.Sort();

					this.loadArrayIntoList();
					this.writeArrayListToFile();
				}
				break;

			} while (true);
		}

		private void btnDeleteItem_Click(object sender, System.EventArgs e)
		{
			//Error handling
			int itemNo;
			try 
			{
				// Same empty-selection check as editBlindsItem.
				lstBlinds.SelectedItems[0].ToString();
				itemNo = lstBlinds.SelectedIndices[0];
			} 
			catch (System.ArgumentOutOfRangeException) 
			{
				MessageBox.Show("No item was selected in the list", "QZ Poker Tournament");
				lstBlinds.Focus();
				lstBlinds.Select();
				if (lstBlinds.Items.Count > 0)
					lstBlinds.Items[0].Selected = true;
				return;
			}

			//Create an object and cast the array list value into the object
			BlindsLayout objBlindsLayout = (BlindsLayout)blindsAL[itemNo];

			//Remove the item and reload the listview
			blindsAL.Remove(objBlindsLayout);
			objBlindsLayout = null;

			//Reload the list view
			this.loadArrayIntoList();
			// The file is rewritten immediately, so a deletion cannot be undone by reloading.
			this.writeArrayListToFile();
		}

		private void btnEditItem_Click(object sender, System.EventArgs e)
		{
			editBlindsItem();
		}

		#endregion Item click

		private void timerPoker_Tick(object sender, System.EventArgs e)
		{
			//Ticker to increase the elapsed timer value
			string[] timeVal;
			int tHour = 0;
			int tMin = 0;
			int tSec = 0;

			// The total clock advances on every tick, paused or not, and is updated before the
			// paused check.
			string elapsTime = labTotalTime.Text;
			timeVal = elapsTime.Split(':');
			tHour = Convert.ToInt32(timeVal[0]);
			tMin = Convert.ToInt32(timeVal[1]);
			tSec = Convert.ToInt32(timeVal[2]);

			// Carries seconds into minutes and minutes into hours: "0:59:59" becomes "1:00:00".
			// Hours are not padded, so the text can grow past one digit.
			if (tSec == 59) 
			{
				tSec = 0;
				if(tMin == 59) 
				{
					tMin = 0;
					tHour++;
				} 
				else 
				{
					tMin++;
				}
			} 
			else 
			{
				tSec++;
			}

			string curHour = tHour.ToString();
			string curMin = tMin.ToString();
			string curSec = tSec.ToString();

			if (curSec.Length < 2)
				curSec = "0" + curSec;
			if (curMin.Length < 2)
				curMin = "0" + curMin;

			//Update the elapsed time
			labTotalTime.Text = curHour + ":" + curMin + ":" + curSec; 

			// Running: the level countdown goes down and the played time goes up.
			if (tournamentPaused == false) 
			{
				string remTime = labTimeRemaining.Text;
				timeVal = remTime.Split(':');
				tHour = Convert.ToInt32(timeVal[0]);
				tMin = Convert.ToInt32(timeVal[1]);
				tSec = Convert.ToInt32(timeVal[2]);

				// Borrows across units: "1:00:00" becomes "0:59:59" and "0:10:00" becomes
				// "0:09:59".
				if (tSec == 0) 
				{
					if(tMin == 0) 
					{
						// At "0:00:00" the level is over. The next level's time is loaded, and
						// return skips the played-time increment for this tick.
						if (tHour == 0) 
						{
							//Change the level, unless the last one has already finished
							if (currentLevel > lstBlinds.Items.Count)
								return;
							currentLevel++;

							// Fixed Windows sound path; SoundPlayer.Play loads and plays on
							// another thread, so the tick does not wait for the sound.
							SoundPlayer sound = new SoundPlayer(@"C:\Windows\Media\tada.wav");
							sound.Play();
							sound = null;
							this.setPokerTimerValues();
							return;
						} 
						else 
						{
							tSec = 59;
							tMin = 59;
							tHour--;
						}
					} 
					else 
					{
						tSec = 59;
						tMin--;
					}
				} 
				else 
				{
					tSec--;
				}

				curHour = tHour.ToString();
				curMin = tMin.ToString();
				curSec = tSec.ToString();

				if (curSec.Length < 2)
					curSec = "0" + curSec;
				if (curMin.Length < 2)
					curMin = "0" + curMin;

				//subtract 1 second from the time remaining
				labTimeRemaining.Text = curHour + ":" + curMin + ":" + curSec; 

				//Add 1 second to the tournament time
				string tourTime = labTournamentTime.Text;
				timeVal = tourTime.Split(':');
				tHour = Convert.ToInt32(timeVal[0]);
				tMin = Convert.ToInt32(timeVal[1]);
				tSec = Convert.ToInt32(timeVal[2]);

				if (tSec == 59) 
				{
					tSec = 0;
					if(tMin == 59) 
					{
						tMin = 0;
						tHour++;
					} 
					else 
					{
						tMin++;
					}
				} 
				else 
				{
					tSec++;
				}

				curHour = tHour.ToString();
				curMin = tMin.ToString();
				curSec = tSec.ToString();

				if (curSec.Length < 2)
					curSec = "0" + curSec;
				if (curMin.Length < 2)
					curMin = "0" + curMin;

				//Update the Tournament time
				labTournamentTime.Text = curHour + ":" + curMin + ":" + curSec; 
			} 
			else 
			{
				//Add 1 second to the break time shown as time remaining
				string remTime = labTimeRemaining.Text;
				// Paused: btnPause_Click reset the countdown label to "0:00:00", and it now counts
				// up as the current break.
				timeVal = remTime.Split(':');
				tHour = Convert.ToInt32(timeVal[0]);
				tMin = Convert.ToInt32(timeVal[1]);
				tSec = Convert.ToInt32(timeVal[2]);

				if (tSec == 59) 
				{
					tSec = 0;
					if(tMin == 59) 
					{
						tMin = 0;
						tHour++;
					} 
					else 
					{
						tMin++;
					}
				} 
				else 
				{
					tSec++;
				}

				curHour = tHour.ToString();
				curMin = tMin.ToString();
				curSec = tSec.ToString();

				if (curSec.Length < 2)
					curSec = "0" + curSec;
				if (curMin.Length < 2)
					curMin = "0" + curMin;

				//Update the current break time
				labTimeRemaining.Text = curHour + ":" + curMin + ":" + curSec; 

				//Add 1 second to the total break time
				string tourTime = labBreakTime.Text;
				// Total break time keeps growing across all pauses and is never reset by Start.
				timeVal = tourTime.Split(':');
				tHour = Convert.ToInt32(timeVal[0]);
				tMin = Convert.ToInt32(timeVal[1]);
				tSec = Convert.ToInt32(timeVal[2]);

				if (tSec == 59) 
				{
					tSec = 0;
					if(tMin == 59) 
					{
						tMin = 0;
						tHour++;
					} 
					else 
					{
						tMin++;
					}
				} 
				else 
				{
					tSec++;
				}

				curHour = tHour.ToString();
				curMin = tMin.ToString();
				curSec = tSec.ToString();

				if (curSec.Length < 2)
					curSec = "0" + curSec;
				if (curMin.Length < 2)
					curMin = "0" + curMin;

				//Update the total break time
				labBreakTime.Text = curHour + ":" + curMin + ":" + curSec; 
			}
		}

		private void btnPrevLevel_Click(object sender, System.EventArgs e)
		{
			// Lower bound of level 1; moving back reloads that level's full time, so any elapsed
			// time at the old level is dropped.
			if (currentLevel > 1) 
			{
				currentLevel--;
				this.setPokerTimerValues();
			}
		}

		private void btnPause_Click(object sender, System.EventArgs e)
		{
			// Pausing saves the remaining time and reuses the countdown label for break time; the
			// tick keeps running in both states.
			if (tournamentPaused == false)
			{
				labTotalTimeLabel.Text = "Break time";
				btnPause.Text = "Resume tournament";
				// Level changes are blocked while paused so the savedTime restored on resume still
				// belongs to the current level.
				btnNextLevel.Enabled = false;
				btnPrevLevel.Enabled = false;
				savedTime = labTimeRemaining.Text;
				labTimeRemaining.Text = "0:00:00";
				labTimeRemaining.ForeColor = Color.Red;
				tournamentPaused = true;
			}
			else
			{
				tournamentPaused = false;
				// Restores the countdown exactly where it stopped; the break seconds go only into
				// labBreakTime.
				labTimeRemaining.Text = savedTime;
				labTimeRemaining.ForeColor = Color.Navy;
				labTotalTimeLabel.Text = "Time remaining at this level";
				btnPause.Text = "Pause tournament";
				btnNextLevel.Enabled = true;
				btnPrevLevel.Enabled = true;
			}
		}

		private void btnNextLevel_Click(object sender, System.EventArgs e)
		{
			// The upper bound is the last row, so the button never reaches "Finished"; only the
			// countdown running out does.
			if (currentLevel < lstBlinds.Items.Count) 
			{
				currentLevel++;
				this.setPokerTimerValues();
			}
		}

		private void txtBuyIn_Leave(object sender, System.EventArgs e)
		{
			string strBuyIn = this.txtBuyIn.Text;
			// The BuyIn setter writes currency text, so one "£" is removed before parsing; "£5.00"
			// becomes "5.00".
			if (strBuyIn.Contains("£"))
				strBuyIn = strBuyIn.Remove(strBuyIn.IndexOf("£"), 1);

			//Check for a formatting error when entering Buy amount
			try 
			{
				// Goes through the setter, which validates, reformats the box and recomputes the
				// pool. Non-numeric text throws FormatException, caught below.
				BuyIn = Convert.ToDouble(strBuyIn);
			} 
			catch (System.FormatException) 
			{
				MessageBox.Show("The Buy in amount must be a numeric value.", "QZ Poker tournament");
				txtBuyIn.Focus();
			}
		}

		private void txtNumOfPlayers_Leave(object sender, System.EventArgs e)
		{
			//Check for a formatting error when entering the number of players
				try 
				{
					// Through the setter: a count of 1 or less shows the validation message; text
					// that is not a number shows the format message instead.
					NumOfPlayers = Convert.ToInt32(txtNumOfPlayers.Text);
				} 
				catch (System.FormatException) 
				{
					MessageBox.Show("The Number of players must be a numeric value.", "QZ Poker tournament");
					txtNumOfPlayers.Focus();
				}
		}

		private void txtDonated_Leave(object sender, System.EventArgs e)
		{
			string strDonated = this.txtDonated.Text;
			if (strDonated.Contains("£"))
				strDonated = strDonated.Remove(strDonated.IndexOf("£"), 1);

			//Check for a formatting error when entering Donated amout
			try 
			{
				// Setter warns on negative amounts and recomputes the pool.
				Donated = Convert.ToDouble(strDonated);
			} 
			catch (System.FormatException) 
			{
				MessageBox.Show("The Donated amount must be a numeric value.", "QZ Poker tournament");
				txtDonated.Focus();
			}
		}

		private void txt1stPer_Leave(object sender, System.EventArgs e)
		{
			//Check for a formatting error when entering the 1st place percentage
			try 
			{
				// The setter also checks the total of all nine boxes, so a FormatException caught
				// here can come from any percentage box, not only this one.
				Percent1 = Convert.ToInt32(txt1stPer.Text);
			} 
			catch (System.FormatException) 
			{
				MessageBox.Show("The Percentage amount must be a numeric value.", "QZ Poker tournament");
				txt1stPer.Focus();
			}
		}

		private void txt2ndPer_Leave(object sender, System.EventArgs e)
		{
			//Check for a formatting error when entering the 2nd place percentage
			try 
			{
				// Same pattern as 1st place: parse, then the setter checks the total and
				// recomputes the payouts.
				Percent2 = Convert.ToInt32(txt2ndPer.Text);
			} 
			catch (System.FormatException) 
			{
				MessageBox.Show("The Percentage amount must be a numeric value.", "QZ Poker tournament");
				txt2ndPer.Focus();
			}
		}

		private void txt3rdPer_Leave(object sender, System.EventArgs e)
		{
			//Check for a formatting error when entering the 3rd place percentage
			try 
			{
				Percent3 = Convert.ToInt32(txt3rdPer.Text);
			} 
			catch (System.FormatException) 
			{
				MessageBox.Show("The Percentage amount must be a numeric value.", "QZ Poker tournament");
				txt3rdPer.Focus();
			}
		}

		private void txt4thPer_Leave(object sender, System.EventArgs e)
		{
			//Check for a formatting error when entering the 4th place percentage
			try 
			{
				Percent4 = Convert.ToInt32(txt4thPer.Text);
			} 
			catch (System.FormatException) 
			{
				MessageBox.Show("The Percentage amount must be a numeric value.", "QZ Poker tournament");
				txt4thPer.Focus();
			}
		}

		private void txt5thPer_Leave(object sender, System.EventArgs e)
		{
			//Check for a formatting error when entering the 5th place percentage
			try 
			{
				Percent5 = Convert.ToInt32(txt5thPer.Text);
			} 
			catch (System.FormatException) 
			{
				MessageBox.Show("The Percentage amount must be a numeric value.", "QZ Poker tournament");
				txt5thPer.Focus();
			}
		}

		private void txt6thPer_Leave(object sender, System.EventArgs e)
		{
			//Check for a formatting error when entering the 6th place percentage
			try 
			{
				Percent6 = Convert.ToInt32(txt6thPer.Text);
			} 
			catch (System.FormatException) 
			{
				MessageBox.Show("The Percentage amount must be a numeric value.", "QZ Poker tournament");
				txt6thPer.Focus();
			}
		}

		private void txt7thPer_Leave(object sender, System.EventArgs e)
		{
			//Check for a formatting error when entering the 7th place percentage
			try 
			{
				Percent7 = Convert.ToInt32(txt7thPer.Text);
			} 
			catch (System.FormatException) 
			{
				MessageBox.Show("The Percentage amount must be a numeric value.", "QZ Poker tournament");
				txt7thPer.Focus();
			}
		}

		private void txt8thPer_Leave(object sender, System.EventArgs e)
		{
			//Check for a formatting error when entering the 8th place percentage
			try 
			{
				Percent8 = Convert.ToInt32(txt8thPer.Text);
			} 
			catch (System.FormatException) 
			{
				MessageBox.Show("The Percentage amount must be a numeric value.", "QZ Poker tournament");
				txt8thPer.Focus();
			}
		}

		private void txt9thPer_Leave(object sender, System.EventArgs e)
		{
			//Check for a formatting error when entering the 9th place percentage
			try 
			{
				// Last of the nine identical percentage handlers; each differs only in its box and
				// property.
				Percent9 = Convert.ToInt32(txt9thPer.Text);
			} 
			catch (System.FormatException) 
			{
				MessageBox.Show("The Percentage amount must be a numeric value.", "QZ Poker tournament");
				txt9thPer.Focus();
			}
		}

		private void lstBlinds_MouseDoubleClick(object sender, System.Windows.Forms.MouseEventArgs e)
		{
			// Double-clicking a row edits it, the same as the Edit button.
			this.editBlindsItem();
		}

		private void btnPlayerIn_Click(object sender, System.EventArgs e)
		{

			// The count is parsed from the label each time; it is always numeric because only code
			// writes it.
			int currentNum = Convert.ToInt32(labPlayersLeft.Text);
			currentNum++;
			labPlayersLeft.Text = currentNum.ToString();

			//Set the buttons
			if (currentNum > 1) 
			{
				btnPlayerOut.Enabled = true;
			}
			// Upper bound: once players left equals the players started, Player In is disabled.
			if (currentNum == this.NumOfPlayers) 
			{
				btnPlayerIn.Enabled = false;
			}

			// Only the average chip count changes, since total chips do not depend on players
			// left.
			calculatePrizePool();
		}

		private void btnPlayerOut_Click(object sender, System.EventArgs e)
		{
			int currentNum = Convert.ToInt32(labPlayersLeft.Text);
			currentNum--;
			labPlayersLeft.Text = currentNum.ToString();

			//Set the buttons
			if (currentNum == 1) 
			{
				btnPlayerOut.Enabled = false;
			}
			btnPlayerIn.Enabled = true;

			//Re-calculate prize pool.
			calculatePrizePool();
		}

		private void txtStartingChips_Leave(object sender, System.EventArgs e)
		{
			//Check for a formatting error when entering the number of Starting chips
			try 
			{
				// The setter checks for at least 2 chips, updates the chip labels and recomputes.
				StartingChips = Convert.ToInt32(txtStartingChips.Text);
			} 
			catch (System.FormatException) 
			{
				MessageBox.Show("The Starting chips must be a numeric value.", "QZ Poker tournament");
				txtStartingChips.Focus();
			}
		}

		private void txtReBuyCost_Leave(object sender, System.EventArgs e)
		{
			//Check that the user didn't enter a £ sign.
			string strReBuyCost = this.txtReBuyCost.Text;
			if (strReBuyCost.Contains("£"))
				strReBuyCost = strReBuyCost.Remove(strReBuyCost.IndexOf("£"), 1);

			//Check for a formatting error when entering Re-Buy amount
			try 
			{
				// The ReBuyCost setter does not recompute, so the pool shows the new cost only
				// after the next change that calls calculatePrizePool.
				ReBuyCost = Convert.ToDouble(strReBuyCost);
			} 
			catch (System.FormatException) 
			{
				MessageBox.Show("The Re-Buy amount must be a numeric value.", "QZ Poker tournament");
				txtReBuyCost.Focus();
			}
		}

		private void txtAddOnCost_Leave(object sender, System.EventArgs e)
		{
			//Check that the user didn't enter a £ sign.
			string strAddOnCost = this.txtAddOnCost.Text;
			if (strAddOnCost.Contains("£"))
				strAddOnCost = strAddOnCost.Remove(strAddOnCost.IndexOf("£"), 1);

			//Check for a formatting error when entering Add-On amount
			try 
			{
				AddOnCost = Convert.ToDouble(strAddOnCost);
			} 
			catch (System.FormatException) 
			{
				MessageBox.Show("The Add-On amount must be a numeric value.", "QZ Poker tournament");
				txtAddOnCost.Focus();
			}
		}

		private void txtReBuyChips_Leave(object sender, System.EventArgs e)
		{
			//Check for a formatting error when entering the number of Re-Buy chips
			try 
			{
				// A new chip amount affects the total only when a re-buy button is next pressed
				// and recomputes count × chips.
				ReBuyChips = Convert.ToInt32(txtReBuyChips.Text);
			} 
			catch (System.FormatException) 
			{
				MessageBox.Show("The Re-Buy chips must be a numeric value.", "QZ Poker tournament");
				txtReBuyChips.Focus();
			}
		}

		private void txtAddOnChips_Leave(object sender, System.EventArgs e)
		{
			//Check for a formatting error when entering the number of Add-On chips
			try 
			{
				AddOnChips = Convert.ToInt32(txtAddOnChips.Text);
			} 
			catch (System.FormatException) 
			{
				MessageBox.Show("The Add-On chips must be a numeric value.", "QZ Poker tournament");
				txtAddOnChips.Focus();
			}
		}

		private void btnReBuyPlus_Click(object sender, System.EventArgs e)
		{
			//Add to the ReBuy player count, calculate the number of chips that has been added, then calculatePrizePool
			int intReBuys = Convert.ToInt32(this.labReBuys.Text);
			// This button is enabled only when the label is numeric, so the parse cannot hit
			// "N/A".
			intReBuys++;
			this.labReBuys.Text = intReBuys.ToString();
			// Recomputed from the count rather than added to: 3 re-buys × 5000 = 15000, so a
			// changed ReBuyChips applies to every re-buy.
			int intReBuyChips = intReBuys * this.ReBuyChips;
			this.labReBuyChips.Text = intReBuyChips.ToString();
			calculatePrizePool();
		}

		private void btnReBuyMinus_Click(object sender, System.EventArgs e)
		{
			//Subtract a ReBuy player count, calculate the number of chips that has been added, then calculatePrizePool
			int intReBuys = Convert.ToInt32(this.labReBuys.Text);
			// The count cannot go below zero.
			if (intReBuys > 0) 
			{
				intReBuys--;
				this.labReBuys.Text = intReBuys.ToString();
				int intReBuyChips = intReBuys * this.ReBuyChips;
				this.labReBuyChips.Text = intReBuyChips.ToString();
				calculatePrizePool();
			}
		}

		private void btnAddOnMinus_Click(object sender, System.EventArgs e)
		{
			//Subtract an AddOn player count, calculate the number of chips that has been added, then calculatePrizePool
			int intAddOns = Convert.ToInt32(this.labAddOns.Text);
			// The count cannot go below zero; the chip total is recomputed from it.
			if (intAddOns > 0) 
			{
				intAddOns--;
				this.labAddOns.Text = intAddOns.ToString();
				int intAddOnChips = intAddOns * this.AddOnChips;
				this.labAddOnChips.Text = intAddOnChips.ToString();
				calculatePrizePool();
			}
		}

		private void btnAddOnPlus_Click(object sender, System.EventArgs e)
		{
			//Add to the AddOn player count, calculate the number of chips that has been added, then calculatePrizePool
			int intAddOns = Convert.ToInt32(this.labAddOns.Text);
			intAddOns++;
			this.labAddOns.Text = intAddOns.ToString();
			// Example: 2 add-ons × 10000 = 20000 chips, which calculatePrizePool adds to the total
			// in play.
			int intAddonChips = intAddOns * this.AddOnChips;
			this.labAddOnChips.Text = intAddonChips.ToString();
			calculatePrizePool();
		}
	}
}
