using System;

namespace IOApp
{
	/// <summary>
	/// One blind level: the small blind, the big blind and the length of the level in minutes.
	/// </summary>
	public class BlindsLayout : IComparable
	{
		public int blSmallBlind;
		public int blBigBlind;
		public int blTime;

		/// <summary>
		/// Levels are played in list order, so they sort by small blind, then big blind.
		/// </summary>
		public int CompareTo(object obj)
		{
			BlindsLayout other = (BlindsLayout)obj;
			if (blSmallBlind != other.blSmallBlind)
				return blSmallBlind.CompareTo(other.blSmallBlind);
			return blBigBlind.CompareTo(other.blBigBlind);
		}
	}
}
