using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using IOApp;
using Xunit;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

/// <summary>
/// Drives PokerMain as Program starts it, from the folder that holds Files/blinds.csv.
/// </summary>
public class PokerMainTests : IDisposable
{
	private readonly PokerMain main;
	private readonly string blindsFile;

	public PokerMainTests()
	{
		Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory;
		blindsFile = Path.Combine(Environment.CurrentDirectory, "Files", "blinds.csv");
		File.WriteAllText(blindsFile, "50,100,15\n25,50,1\n100,200,60\n");
		main = new PokerMain();
		main.Show();
	}

	public void Dispose()
	{
		main.Dispose();
	}

	private T Get<T>(string name) where T : Control
	{
		return (T)main.Controls.Find(name, true).Single();
	}

	private string Text(string name)
	{
		return Get<Control>(name).Text;
	}

	private void Raise(string handler)
	{
		typeof(PokerMain).GetMethod(handler, BindingFlags.Instance | BindingFlags.NonPublic)
			.Invoke(main, new object[] { main, EventArgs.Empty });
	}

	private void Enter(string box, string value)
	{
		Get<TextBox>(box).Text = value;
		Raise(box + "_Leave");
	}

	/// <summary>
	/// Runs the handler while a timer answers the modal windows it opens: each message box is
	/// closed and its caption kept, and each Blinds dialog gets the next entry and its OK
	/// (null: its Cancel).
	/// </summary>
	private List<string> Answer(string handler, params string[][] entries)
	{
		List<string> captions = new List<string>();
		Queue<string[]> queue = new Queue<string[]>(entries);
		List<Form> answered = new List<Form>();
		bool filling = false;
		Timer timer = new Timer();
		timer.Interval = 50;
		timer.Tick += delegate
		{
			foreach (Form form in Application.OpenForms.Cast<Form>().ToList())
			{
				if (form == main || !form.Visible || answered.Contains(form))
					continue;
				Blinds dialog = form as Blinds;
				if (dialog == null)
				{
					answered.Add(form);
					captions.Add(form.Text);
					form.Close();
				}
				else if (!filling)
				{
					//The click opens its own modal windows, so it runs after this tick.
					filling = true;
					string[] entry = queue.Dequeue();
					dialog.BeginInvoke((MethodInvoker)delegate
					{
						if (entry == null)
							dialog.CancelButton.PerformClick();
						else
						{
							dialog.txtSmallBlind.Text = entry[0];
							dialog.txtBigBlind.Text = entry[1];
							dialog.txtTime.Text = entry[2];
							dialog.AcceptButton.PerformClick();
						}
						filling = false;
					});
				}
			}
		};
		timer.Start();
		try
		{
			Raise(handler);
		}
		finally
		{
			timer.Dispose();
		}
		return captions;
	}

	private string[] Levels()
	{
		return Get<ListView>("lstBlinds").Items.Cast<ListViewItem>()
			.Select(item => string.Join(",", item.SubItems.Cast<ListViewItem.ListViewSubItem>().Select(sub => sub.Text)))
			.ToArray();
	}

	[Fact]
	public void SetupEntriesUpdateThePrizePoolPayoutsAndChips()
	{
		Enter("txtNumOfPlayers", "10");
		Enter("txtBuyIn", "£20");
		Enter("txtDonated", "30");
		Enter("txtStartingChips", "1000");
		Enter("txt2ndPer", "15");
		Enter("txt3rdPer", "5");

		Assert.Equal("£230.00", Text("txtPrizePool"));
		Assert.Equal("£184.00", Text("txt1stPay"));
		Assert.Equal("£34.50", Text("txt2ndPay"));
		Assert.Equal("£11.50", Text("txt3rdPay"));
		Assert.Equal("100", Text("txtTotPer"));
		Assert.Equal("£230.00", Text("txtTotPay"));
		Assert.Equal("10000", Text("labTotalStartingChips"));
		Assert.Equal("10000", Text("txtTotalChips"));
	}

	[Fact]
	public void ANonNumericEntryShowsItsMessageAndKeepsTheValue()
	{
		Get<TextBox>("txtBuyIn").Text = "five";
		Assert.Equal(new[] { "QZ Poker tournament" }, Answer("txtBuyIn_Leave"));
		Assert.Equal(5, main.BuyIn);
		Assert.Equal("£25.00", Text("txtPrizePool"));
	}

	[Fact]
	public void StartOpensTheTimerOnLevelOne()
	{
		Enter("txtReBuyChips", "0");
		Raise("btnStart_Click");

		Assert.Same(Get<TabPage>("tabTimer"), Get<TabControl>("tabMain").SelectedTab);
		Assert.Equal("25 / 50", Text("labCurrentBlinds"));
		Assert.Equal("50 / 100", Text("labNextBlinds"));
		Assert.Equal("0:01:00", Text("labTimeRemaining"));
		Assert.Equal("N/A", Text("labReBuys"));
		Assert.Equal("0", Text("labAddOns"));
		Assert.Equal("25000", Text("labTotalChips"));
	}

	[Fact]
	public void StartRefusesATournamentThatCannotBePlayed()
	{
		Get<TextBox>("txtNumOfPlayers").Text = "1";
		Answer("txtNumOfPlayers_Leave");
		Assert.Equal(new[] { "QZ Poker tournament" }, Answer("btnStart_Click"));
		Assert.Same(Get<TabPage>("tabBasicSetup"), Get<TabControl>("tabMain").SelectedTab);

		Enter("txtNumOfPlayers", "4");
		Get<TextBox>("txtDonated").Text = "-1";
		Answer("txtDonated_Leave");
		Assert.Equal(new[] { "QZ Poker tournament" }, Answer("btnStart_Click"));
		Assert.False(Get<Button>("btnPause").Enabled);
	}

	[Fact]
	public void BlindLevelsAreInsertedEditedAndDeletedInTheListAndTheFile()
	{
		Get<TabControl>("tabMain").SelectedTab = Get<TabPage>("tabBlinds");
		Assert.Equal(new[] { "25,50,1", "50,100,15", "100,200,60" }, Levels());

		Assert.Equal(new[] { "QZ Poker tournament" }, Answer("btnInsertItem_Click", new[] { "75", "x", "10" }, new[] { "75", "150", "10" }));
		Assert.Equal(new[] { "25,50,1", "50,100,15", "75,150,10", "100,200,60" }, Levels());

		Get<ListView>("lstBlinds").Items[1].Selected = true;
		Answer("btnEditItem_Click", new[] { "50", "100", "12" });
		Assert.Equal("50,100,12", Levels()[1]);

		Get<ListView>("lstBlinds").Items[0].Selected = true;
		Answer("btnEditItem_Click", (string[])null);
		Raise("btnDeleteItem_Click");

		Assert.Equal(new[] { "50,100,12", "75,150,10", "100,200,60" }, Levels());
		Assert.Equal(new[] { "50,100,12", "75,150,10", "100,200,60" }, File.ReadAllLines(blindsFile));

		//With every level deleted, the tab and a click with nothing selected keep the form up.
		for (int level = 0; level < 3; level++)
		{
			Get<ListView>("lstBlinds").Items[0].Selected = true;
			Raise("btnDeleteItem_Click");
		}
		Get<TabControl>("tabMain").SelectedTab = Get<TabPage>("tabBasicSetup");
		Get<TabControl>("tabMain").SelectedTab = Get<TabPage>("tabBlinds");
		Assert.Equal(new[] { "QZ Poker Tournament" }, Answer("btnDeleteItem_Click"));
		Assert.Equal(new[] { "QZ Poker Tournament" }, Answer("btnEditItem_Click"));
		Assert.Empty(File.ReadAllLines(blindsFile));
	}

	[Fact]
	public void TheClockCountsDownAndMovesToTheNextLevel()
	{
		Raise("btnStart_Click");
		for (int second = 0; second < 60; second++)
			Raise("timerPoker_Tick");
		Assert.Equal("0:00:00", Text("labTimeRemaining"));
		Assert.Equal("0:01:00", Text("labTournamentTime"));

		Raise("timerPoker_Tick");
		Assert.Equal("50 / 100", Text("labCurrentBlinds"));
		Assert.Equal("0:15:00", Text("labTimeRemaining"));
		Assert.Equal("0:01:01", Text("labTotalTime"));

		Raise("btnPause_Click");
		Raise("timerPoker_Tick");
		Assert.Equal("Break time", Text("labTotalTimeLabel"));
		Assert.Equal("0:00:01", Text("labTimeRemaining"));
		Assert.Equal("0:00:01", Text("labBreakTime"));
		Raise("btnPause_Click");
		Assert.Equal("0:15:00", Text("labTimeRemaining"));

		Raise("btnNextLevel_Click");
		Assert.Equal("100 / 200", Text("labCurrentBlinds"));
		Assert.Equal("Finished", Text("labNextBlinds"));

		//An hour's level counts down past the hour, and the last level ends once.
		Raise("timerPoker_Tick");
		Assert.Equal("0:59:59", Text("labTimeRemaining"));
		for (int second = 0; second < 3601; second++)
			Raise("timerPoker_Tick");
		Assert.Equal("Finished", Text("labCurrentBlinds"));
		Raise("btnPrevLevel_Click");
		Assert.Equal("100 / 200", Text("labCurrentBlinds"));

		Raise("btnPrevLevel_Click");
		Raise("btnPrevLevel_Click");
		Assert.Equal("25 / 50", Text("labCurrentBlinds"));
	}

	[Fact]
	public void PlayersReBuysAndAddOnsFollowTheChipsAndThePrizePool()
	{
		Raise("btnStart_Click");
		Raise("btnPlayerOut_Click");
		Raise("btnReBuyPlus_Click");
		Raise("btnAddOnPlus_Click");
		Raise("btnAddOnPlus_Click");
		Raise("btnAddOnMinus_Click");

		Assert.Equal("4", Text("labPlayersLeft"));
		Assert.Equal("5000", Text("labReBuyChips"));
		Assert.Equal("10000", Text("labAddOnChips"));
		Assert.Equal("40000", Text("labTotalChips"));
		Assert.Equal("10000", Text("labAverageChips"));
		Assert.Equal("£40.00", Text("txtPrizePool"));

		Raise("btnPlayerIn_Click");
		Assert.Equal("5", Text("labPlayersLeft"));
		Assert.Equal("8000", Text("labAverageChips"));
	}
}
