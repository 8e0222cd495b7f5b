using System;
using System.Windows.Forms;

namespace IOApp
{
	/// <summary>
	/// Starts the tournament timer.
	/// </summary>
	public class Program
	{
		[STAThread]
		static void Main()
		{
			Application.Run(new PokerMain());
		}
	}
}
