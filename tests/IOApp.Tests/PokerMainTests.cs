using System;
using System.Windows.Forms;
using IOApp;
using Xunit;

[assembly: CollectionBehavior(DisableTestParallelization = true)]

public class PokerMainTests
{
	[Fact]
	public void Opens()
	{
		using (PokerMain main = new PokerMain())
		{
			main.Show();
			Assert.Equal("5", main.NumOfPlayers.ToString());
		}
	}
}
