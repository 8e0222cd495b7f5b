/*
 * Runs a single-window draw poker game with a 54-card deck that includes two jokers, a coin
 * balance and two bet sizes. A bet button returns the hand to the deck, takes the stake,
 * reshuffles and deals five cards with a flip animation. Clicking cards then toggles their hold
 * state, and the draw button flips out every non-held card; each flip's Completed handler swaps in
 * a replacement from the top of the deck. The handler of the rightmost replaced card, or the draw
 * button itself when all five are held, calls deal(). deal() ranks the hand, pays the stake times
 * a fixed multiplier, and makes the scoring cards bounce while dimming the rest. Deck and Hand
 * split the 54 cards between them, and the buttons' enabled states mark which phase the player is
 * in.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Documents;
using System.Windows.Input;
using System.Windows.Media;
using System.Windows.Media.Animation;

namespace poker
{
    /// <summary>
    /// MainWindow.xaml の相互作用ロジック
    /// </summary>
    public partial class MainWindow : Window
    {
        /// <summary>
        /// Draw pile. Cards are taken from index 0 and returned at the end, so together with Hand
        /// it holds the 54 cards built in the constructor.
        /// </summary>
        List<Card> Deck = new List<Card>();
        /// <summary>
        /// The dealt cards in screen order: index 0 is drawn into hand1, suit1 and label1_*, and
        /// index 4 into hand5. It is empty until the first bet.
        /// </summary>
        List<Card> Hand = new List<Card>();
        /// <summary>
        /// Player balance. The stake is subtracted when cards are dealt, and winnings are added in
        /// deal().
        /// </summary>
        int coin = 30;
        /// <summary>
        /// Stake of the current round, set to 1 or 3 by the bet buttons. deal() multiplies it to
        /// get the payout.
        /// </summary>
        int bet;
        /// <summary>
        /// 1-based position of the rightmost card being replaced in the current draw, or 0 when all
        /// five are held. The matching Flip_handN_Completed handler checks it to know that it must
        /// score the hand.
        /// </summary>
        int complete = 0;

        /// <summary>
        /// Builds the deck in suit order, wires up card clicks and starts with the hold markers
        /// invisible. No cards are dealt until a bet button is pressed.
        /// </summary>
        public MainWindow()
        {
            InitializeComponent();
            label1.Content = "Coins:" + coin.ToString();
            // Four regular suits come from enum values 0 to 3, each with ranks 1 (ace) to 13
            // (king).
            for (int i = 0; i < 4; i++)
                for (int j = 1; j <= 13; j++)
                    Deck.Add(new Card((Suits)i, j));
            // Two jokers with number 0, which NumberToString shows as Joker and deal() counts in
            // score[0].
            for (int i = 0; i < 2; i++)
                Deck.Add(new Card(Suits.Joker, 0));
            this.hand1.MouseUp += new MouseButtonEventHandler(hand1_MouseUp);
            this.hand2.MouseUp += new MouseButtonEventHandler(hand2_MouseUp);
            this.hand3.MouseUp += new MouseButtonEventHandler(hand3_MouseUp);
            this.hand4.MouseUp += new MouseButtonEventHandler(hand4_MouseUp);
            this.hand5.MouseUp += new MouseButtonEventHandler(hand5_MouseUp);
            // Markers start transparent as well as hidden, because hand_MouseUp fades their
            // Opacity in from 0 after making them visible.
            hold1.Opacity = 0;
            hold2.Opacity = 0;
            hold3.Opacity = 0;
            hold4.Opacity = 0;
            hold5.Opacity = 0;
            hold1.Visibility = System.Windows.Visibility.Hidden;
            hold2.Visibility = System.Windows.Visibility.Hidden;
            hold3.Visibility = System.Windows.Visibility.Hidden;
            hold4.Visibility = System.Windows.Visibility.Hidden;
            hold5.Visibility = System.Windows.Visibility.Hidden;
            label6.Content = "ベット額を選択してください";
        }

        //カードアニメーション
        private void ArrangeCards()
        {
            // The stake is taken before the deal; the bet handlers have already checked that coin
            // covers it.
            coin = coin - bet;
            label1.Content = "Coins:" + coin.ToString();
            Random rnd = new Random();
            // Shuffles by moving the top card to a random position 100 times. Random.Next's upper
            // bound is exclusive, so with 54 cards rndIndex falls in 0 to 52, and the card is
            // reinserted among the other 53.
            for (int i = 0; i < 100; i++)
            {
                int rndIndex = rnd.Next(Deck.Count - 1);
                Card firstCard = Deck.ElementAt(0);
                Deck.RemoveAt(0);
                Deck.Insert(rndIndex, firstCard);
            }
            // The bet handlers emptied Hand beforehand, so each Insert at i appends and the hand
            // fills in slot order.
            for (int i = 0; i < 5; i++)
                HandOutFromDeck(i);
            // Starts an independent 200 ms flip for each card: ScaleX goes from 1 to 0 at 100 ms
            // and back to 1, so the card narrows to an edge and widens again. The property path
            // requires each handN element to have a ScaleTransform as its RenderTransform.
            for (int i = 1; i <= 5; i++)
            {
                Storyboard FlipAnimationStoryboard = new Storyboard();
                DoubleAnimationUsingKeyFrames FlipAnimation = new DoubleAnimationUsingKeyFrames();
                FlipAnimation.Duration = TimeSpan.FromMilliseconds(200);
                FlipAnimation.KeyFrames.Add(new EasingDoubleKeyFrame(1, KeyTime.FromTimeSpan(TimeSpan.FromMilliseconds(0))));
                FlipAnimation.KeyFrames.Add(new EasingDoubleKeyFrame(0, KeyTime.FromTimeSpan(TimeSpan.FromMilliseconds(100))));
                FlipAnimation.KeyFrames.Add(new EasingDoubleKeyFrame(1, KeyTime.FromTimeSpan(TimeSpan.FromMilliseconds(200))));
                FlipAnimationStoryboard.Children.Add(FlipAnimation);
                Storyboard.SetTargetProperty(FlipAnimation, new PropertyPath("(UIElement.RenderTransform).(ScaleTransform.ScaleX)"));
                Storyboard.SetTargetName(FlipAnimationStoryboard, "hand" + i);
                FlipAnimationStoryboard.Begin(this, true);
            }
            // Card faces are written at once, not at the midpoint of the flip.
            Update();
        }

        //デッキから手札に
        private void HandOutFromDeck(int n)
        {
            // Moves the top card of Deck into Hand at position n and keeps at most one joker in
            // the hand. If the top card is a joker and the hand already holds one, jokers are
            // rotated to the bottom until a non-joker is on top. deal() depends on this, since it
            // only handles score[0].Count being 0 or 1.
            bool containsJoker = false;

            for (int i = 0; i < Hand.Count; i++)
                if (Hand.ElementAt(i).suit == Suits.Joker) { containsJoker = true; break; }

            Card firstCard = Deck.ElementAt(0);
            if (firstCard.suit == Suits.Joker)
            {
                if (containsJoker)
                {
                    // The loop ends because the deck always has non-joker cards left; if both
                    // jokers are on top, both are moved to the end in turn.
                    while (firstCard.suit == Suits.Joker)
                    {
                        Deck.Add(firstCard);
                        Deck.RemoveAt(0);
                        firstCard = Deck.ElementAt(0);
                    }
                }
            }

            // Insert, not assignment, lets the Completed handlers first remove the old card at n
            // and then put the replacement in that same slot.
            Hand.Insert(n, firstCard);
            Deck.RemoveAt(0);
        }

        /// <summary>
        /// Hearts and diamonds are red; every other value, jokers included, is drawn black.
        /// </summary>
        private Brush SuitToBrush(Suits s)
        {
            switch (s)
            {
                case Suits.Spade:
                    return Brushes.Black;
                case Suits.Club:
                    return Brushes.Black;
                case Suits.Heart:
                    return Brushes.Red;
                case Suits.Diamond:
                    return Brushes.Red;
                case Suits.Joker:
                    return Brushes.Black;
                default:
                    return Brushes.Black;
            }
        }

        /// <summary>
        /// Maps a suit to the glyph shown on the card face; values outside the switch give an empty
        /// string.
        /// </summary>
        private String SuitToString(Suits s)
        {
            switch (s)
            {
                case Suits.Spade:
                    return "♠";
                case Suits.Club:
                    return "♣";
                case Suits.Heart:
                    return "♥";
                case Suits.Diamond:
                    return "♦";
                case Suits.Joker:
                    return "Ψ(｀▽´)Ψ";
                default:
                    return "";
            }
        }

        /// <summary>
        /// Ranks 0 (joker), 1, 11, 12 and 13 get names; 2 to 10 are shown as digits.
        /// </summary>
        private String NumberToString(int p)
        {
            if (p == 0) return "Joker";
            if (p == 1) return "A";
            if (p == 11) return "J";
            if (p == 12) return "Q";
            if (p == 13) return "K";
            return p.ToString();
        }

        /// <summary>
        /// Toggles the hold flag of card i and animates its marker. Clicks are ignored before the
        /// first deal and whenever button1 is disabled, that is, outside the phase between a bet
        /// and the draw.
        /// </summary>
        private void hand_MouseUp(int i)
        {
            Storyboard sb = new Storyboard();
            if (Hand.Count == 0 || !button1.IsEnabled)
                return;
            // Releasing a hold clears the highlight and fades the marker to Opacity 0 but leaves
            // it Visible. deal() hides all markers at the end of the round.
            if (Hand.ElementAt(i).hold)
            {
                switch (i)
                {
                    case 0:hand1.Background = Brushes.Transparent; break;
                    case 1:hand2.Background = Brushes.Transparent; break;
                    case 2:hand3.Background = Brushes.Transparent; break;
                    case 3:hand4.Background = Brushes.Transparent; break;
                    case 4:hand5.Background = Brushes.Transparent; break;
                }
                DoubleAnimation animation = new DoubleAnimation(1, 0, new Duration(TimeSpan.FromMilliseconds(200)));
                sb.Children.Add(animation);
                Storyboard.SetTargetName(animation, "hold" + (i + 1).ToString());
                Storyboard.SetTargetProperty(animation, new PropertyPath("Opacity"));
                Hand.ElementAt(i).hold = false;
            }
            else
            {
                // Holding shows the marker first so that the 0 to 1 fade is visible, and fills the
                // card background with a semi-transparent colour.
                switch (i)
                {
                    case 0: hold1.Visibility = System.Windows.Visibility.Visible; hand1.Background = new SolidColorBrush(Color.FromArgb(0xDD, 0xFF, 0x8C, 0)); break;
                    case 1: hold2.Visibility = System.Windows.Visibility.Visible; hand2.Background = new SolidColorBrush(Color.FromArgb(0xDD, 0xFF, 0x8C, 0)); break;
                    case 2: hold3.Visibility = System.Windows.Visibility.Visible; hand3.Background = new SolidColorBrush(Color.FromArgb(0xDD, 0xFF, 0x8C, 0)); break;
                    case 3: hold4.Visibility = System.Windows.Visibility.Visible; hand4.Background = new SolidColorBrush(Color.FromArgb(0xDD, 0xFF, 0x8C, 0)); break;
                    case 4: hold5.Visibility = System.Windows.Visibility.Visible; hand5.Background = new SolidColorBrush(Color.FromArgb(0xDD, 0xFF, 0x8C, 0)); break;
                }
                DoubleAnimation animation = new DoubleAnimation(0, 1, new Duration(TimeSpan.FromMilliseconds(200)));
                sb.Children.Add(animation);
                Storyboard.SetTargetName(animation, "hold" + (i + 1).ToString());
                Storyboard.SetTargetProperty(animation, new PropertyPath("Opacity"));
                Hand.ElementAt(i).hold = true;
            }
            // The animations find the marker by its XAML name "hold1" to "hold5", resolved against
            // this window.
            sb.Begin(this);
        }

        //マウスクリックイベント
        private void hand1_MouseUp(object sender, MouseButtonEventArgs e)
        {
            // Each of the five click handlers forwards its card's zero-based slot.
            hand_MouseUp(0);
        }
        private void hand2_MouseUp(object sender, MouseButtonEventArgs e)
        {
            hand_MouseUp(1);
        }
        private void hand3_MouseUp(object sender, MouseButtonEventArgs e)
        {
            hand_MouseUp(2);
        }
        private void hand4_MouseUp(object sender, MouseButtonEventArgs e)
        {
            hand_MouseUp(3);
        }
        private void hand5_MouseUp(object sender, MouseButtonEventArgs e)
        {
            hand_MouseUp(4);
        }

        //手札表示最新化
        private void Update()
        {
            // Redraws all five card faces from Hand. Hand must hold five cards here, or ElementAt
            // throws. The rank appears twice on each card, in the top and bottom labels.
            suit1.Content = SuitToString(Hand.ElementAt(0).suit);
            label1_t.Content = NumberToString(Hand.ElementAt(0).number);
            label1_b.Content = NumberToString(Hand.ElementAt(0).number);
            suit1.Foreground = SuitToBrush(Hand.ElementAt(0).suit);
            label1_t.Foreground = SuitToBrush(Hand.ElementAt(0).suit);
            label1_b.Foreground = SuitToBrush(Hand.ElementAt(0).suit);
            suit2.Content = SuitToString(Hand.ElementAt(1).suit);
            label2_t.Content = NumberToString(Hand.ElementAt(1).number);
            label2_b.Content = NumberToString(Hand.ElementAt(1).number);
            suit2.Foreground = SuitToBrush(Hand.ElementAt(1).suit);
            label2_t.Foreground = SuitToBrush(Hand.ElementAt(1).suit);
            label2_b.Foreground = SuitToBrush(Hand.ElementAt(1).suit);
            suit3.Content = SuitToString(Hand.ElementAt(2).suit);
            label3_t.Content = NumberToString(Hand.ElementAt(2).number);
            label3_b.Content = NumberToString(Hand.ElementAt(2).number);
            suit3.Foreground = SuitToBrush(Hand.ElementAt(2).suit);
            label3_t.Foreground = SuitToBrush(Hand.ElementAt(2).suit);
            label3_b.Foreground = SuitToBrush(Hand.ElementAt(2).suit);
            suit4.Content = SuitToString(Hand.ElementAt(3).suit);
            label4_t.Content = NumberToString(Hand.ElementAt(3).number);
            label4_b.Content = NumberToString(Hand.ElementAt(3).number);
            suit4.Foreground = SuitToBrush(Hand.ElementAt(3).suit);
            label4_t.Foreground = SuitToBrush(Hand.ElementAt(3).suit);
            label4_b.Foreground = SuitToBrush(Hand.ElementAt(3).suit);
            suit5.Content = SuitToString(Hand.ElementAt(4).suit);
            label5_t.Content = NumberToString(Hand.ElementAt(4).number);
            label5_b.Content = NumberToString(Hand.ElementAt(4).number);
            suit5.Foreground = SuitToBrush(Hand.ElementAt(4).suit);
            label5_t.Foreground = SuitToBrush(Hand.ElementAt(4).suit);
            label5_b.Foreground = SuitToBrush(Hand.ElementAt(4).suit);
        }

        //チェンジアニメーション完了
        private void Flip_hand1_Completed(object sender, EventArgs e)
        {
            // Runs when card 1 has narrowed to zero width. The discarded card goes to the end of
            // Deck, a replacement is drawn into the same slot, and its face is written while the
            // card is invisible. Because the old card is removed before drawing, discarding a
            // joker allows the replacement to be the other joker.
            Deck.Add(Hand.ElementAt(0));
            Hand.RemoveAt(0);
            HandOutFromDeck(0);
            suit1.Content = SuitToString(Hand.ElementAt(0).suit);
            label1_t.Content = NumberToString(Hand.ElementAt(0).number);
            label1_b.Content = NumberToString(Hand.ElementAt(0).number);
            suit1.Foreground = SuitToBrush(Hand.ElementAt(0).suit);
            label1_t.Foreground = SuitToBrush(Hand.ElementAt(0).suit);
            label1_b.Foreground = SuitToBrush(Hand.ElementAt(0).suit);
            // Flip2 is one shared window resource, so each handler retargets it to its own card
            // just before Begin.
            Storyboard FlipOverAnimationStoryboard = (Storyboard)FindResource("Flip2");
            Storyboard.SetTargetName(FlipOverAnimationStoryboard, "hand1");
            FlipOverAnimationStoryboard.Begin(this, true);
            // Only the handler whose slot equals complete scores the hand, and it does so after
            // its own replacement.
            if (complete == 1) deal();
        }
        private void Flip_hand2_Completed(object sender, EventArgs e)
        {
            // Same as Flip_hand1_Completed, for slot index 1 and hand2.
            Deck.Add(Hand.ElementAt(1));
            Hand.RemoveAt(1);
            HandOutFromDeck(1);
            suit2.Content = SuitToString(Hand.ElementAt(1).suit);
            label2_t.Content = NumberToString(Hand.ElementAt(1).number);
            label2_b.Content = NumberToString(Hand.ElementAt(1).number);
            suit2.Foreground = SuitToBrush(Hand.ElementAt(1).suit);
            label2_t.Foreground = SuitToBrush(Hand.ElementAt(1).suit);
            label2_b.Foreground = SuitToBrush(Hand.ElementAt(1).suit);
            Storyboard FlipOverAnimationStoryboard = (Storyboard)FindResource("Flip2");
            Storyboard.SetTargetName(FlipOverAnimationStoryboard, "hand2");
            FlipOverAnimationStoryboard.Begin(this, true);
            // Scores the hand when card 2 was the rightmost card replaced.
            if (complete == 2) deal();
        }
        private void Flip_hand3_Completed(object sender, EventArgs e)
        {
            // Same sequence for slot index 2 and hand3.
            Deck.Add(Hand.ElementAt(2));
            Hand.RemoveAt(2);
            HandOutFromDeck(2);
            suit3.Content = SuitToString(Hand.ElementAt(2).suit);
            label3_t.Content = NumberToString(Hand.ElementAt(2).number);
            label3_b.Content = NumberToString(Hand.ElementAt(2).number);
            suit3.Foreground = SuitToBrush(Hand.ElementAt(2).suit);
            label3_t.Foreground = SuitToBrush(Hand.ElementAt(2).suit);
            label3_b.Foreground = SuitToBrush(Hand.ElementAt(2).suit);
            Storyboard FlipOverAnimationStoryboard = (Storyboard)FindResource("Flip2");
            Storyboard.SetTargetName(FlipOverAnimationStoryboard, "hand3");
            FlipOverAnimationStoryboard.Begin(this, true);
            if (complete == 3) deal();
        }
        private void Flip_hand4_Completed(object sender, EventArgs e)
        {
            // Same sequence for slot index 3 and hand4.
            Deck.Add(Hand.ElementAt(3));
            Hand.RemoveAt(3);
            HandOutFromDeck(3);
            suit4.Content = SuitToString(Hand.ElementAt(3).suit);
            label4_t.Content = NumberToString(Hand.ElementAt(3).number);
            label4_b.Content = NumberToString(Hand.ElementAt(3).number);
            suit4.Foreground = SuitToBrush(Hand.ElementAt(3).suit);
            label4_t.Foreground = SuitToBrush(Hand.ElementAt(3).suit);
            label4_b.Foreground = SuitToBrush(Hand.ElementAt(3).suit);
            Storyboard FlipOverAnimationStoryboard = (Storyboard)FindResource("Flip2");
            Storyboard.SetTargetName(FlipOverAnimationStoryboard, "hand4");
            FlipOverAnimationStoryboard.Begin(this, true);
            if (complete == 4) deal();
        }
        private void Flip_hand5_Completed(object sender, EventArgs e)
        {
            // Same sequence for slot index 4 and hand5; deal() runs here whenever card 5 was not
            // held.
            Deck.Add(Hand.ElementAt(4));
            Hand.RemoveAt(4);
            HandOutFromDeck(4);
            suit5.Content = SuitToString(Hand.ElementAt(4).suit);
            label5_t.Content = NumberToString(Hand.ElementAt(4).number);
            label5_b.Content = NumberToString(Hand.ElementAt(4).number);
            suit5.Foreground = SuitToBrush(Hand.ElementAt(4).suit);
            label5_t.Foreground = SuitToBrush(Hand.ElementAt(4).suit);
            label5_b.Foreground = SuitToBrush(Hand.ElementAt(4).suit);
            Storyboard FlipOverAnimationStoryboard = (Storyboard)FindResource("Flip2");
            Storyboard.SetTargetName(FlipOverAnimationStoryboard, "hand5");
            FlipOverAnimationStoryboard.Begin(this, true);
            if (complete == 5) deal();
        }

        /// <summary>
        /// Draw button. It ends the hold phase, re-enables the bet buttons and flips out every
        /// non-held card; the Completed handler wired to each flip does the replacement.
        /// </summary>
        private void button1_Click(object sender, RoutedEventArgs e)
        {
            // Does nothing before the first bet, while Hand is still empty.
            if (Hand.Count == 0) return;
            button1.IsEnabled = false;
            button2.IsEnabled = true;
            button3.IsEnabled = true;
            complete = 0;
            // Scans from the right for the first non-held card. Example: with cards 4 and 5 held,
            // index 2 is found and complete = 3, so Flip_hand3_Completed calls deal().
            for (int i = 4; i >= 0; i--)
                if (!Hand.ElementAt(i).hold)
                {
                    complete = i + 1;
                    break;
                }
            // With all five held, nothing is replaced, so the hand is scored at once and none of
            // the flips below start.
            if (complete == 0) deal();
            // Each non-held card gets its own 100 ms ScaleX storyboard from 1 to 0. All of them
            // start together.
            if (!Hand.ElementAt(0).hold)
            {
                Storyboard FlipOverAnimationStoryboard1 = new Storyboard();
                DoubleAnimation FlipOverAnimation1 = new DoubleAnimation(1, 0, new Duration(TimeSpan.FromMilliseconds(100)));
                FlipOverAnimationStoryboard1.Children.Add(FlipOverAnimation1);
                Storyboard.SetTargetProperty(FlipOverAnimation1, new PropertyPath("(UIElement.RenderTransform).(ScaleTransform.ScaleX)"));
                Storyboard.SetTargetName(FlipOverAnimationStoryboard1, "hand1");
                FlipOverAnimationStoryboard1.Completed += (new EventHandler(Flip_hand1_Completed));
                FlipOverAnimationStoryboard1.Begin(this, true);
            }
            if (!Hand.ElementAt(1).hold)
            {
                Storyboard FlipOverAnimationStoryboard2 = new Storyboard();
                DoubleAnimation FlipOverAnimation2 = new DoubleAnimation(1, 0, new Duration(TimeSpan.FromMilliseconds(100)));
                FlipOverAnimationStoryboard2.Children.Add(FlipOverAnimation2);
                Storyboard.SetTargetProperty(FlipOverAnimation2, new PropertyPath("(UIElement.RenderTransform).(ScaleTransform.ScaleX)"));
                Storyboard.SetTargetName(FlipOverAnimationStoryboard2, "hand2");
                FlipOverAnimationStoryboard2.Completed += (new EventHandler(Flip_hand2_Completed));
                FlipOverAnimationStoryboard2.Begin(this, true);
            }
            if (!Hand.ElementAt(2).hold)
            {
                Storyboard FlipOverAnimationStoryboard3 = new Storyboard();
                DoubleAnimation FlipOverAnimation3 = new DoubleAnimation(1, 0, new Duration(TimeSpan.FromMilliseconds(100)));
                FlipOverAnimationStoryboard3.Children.Add(FlipOverAnimation3);
                Storyboard.SetTargetProperty(FlipOverAnimation3, new PropertyPath("(UIElement.RenderTransform).(ScaleTransform.ScaleX)"));
                Storyboard.SetTargetName(FlipOverAnimationStoryboard3, "hand3");
                FlipOverAnimationStoryboard3.Completed += (new EventHandler(Flip_hand3_Completed));
                FlipOverAnimationStoryboard3.Begin(this, true);
            }
            if (!Hand.ElementAt(3).hold)
            {
                Storyboard FlipOverAnimationStoryboard4 = new Storyboard();
                DoubleAnimation FlipOverAnimation4 = new DoubleAnimation(1, 0, new Duration(TimeSpan.FromMilliseconds(100)));
                FlipOverAnimationStoryboard4.Children.Add(FlipOverAnimation4);
                Storyboard.SetTargetProperty(FlipOverAnimation4, new PropertyPath("(UIElement.RenderTransform).(ScaleTransform.ScaleX)"));
                Storyboard.SetTargetName(FlipOverAnimationStoryboard4, "hand4");
                FlipOverAnimationStoryboard4.Completed += (new EventHandler(Flip_hand4_Completed));
                FlipOverAnimationStoryboard4.Begin(this, true);
            }
            if (!Hand.ElementAt(4).hold)
            {
                Storyboard FlipOverAnimationStoryboard5 = new Storyboard();
                DoubleAnimation FlipOverAnimation5 = new DoubleAnimation(1, 0, new Duration(TimeSpan.FromMilliseconds(100)));
                FlipOverAnimationStoryboard5.Children.Add(FlipOverAnimation5);
                Storyboard.SetTargetProperty(FlipOverAnimation5, new PropertyPath("(UIElement.RenderTransform).(ScaleTransform.ScaleX)"));
                Storyboard.SetTargetName(FlipOverAnimationStoryboard5, "hand5");
                FlipOverAnimationStoryboard5.Completed += (new EventHandler(Flip_hand5_Completed));
                FlipOverAnimationStoryboard5.Begin(this, true);
            }
        }

        //得点処理
        private void deal()
        {
            // Ranks the five cards in Hand, pays the stake times the hand's multiplier, and shows
            // the result with bounce and dim effects.
            label6.Content = "";
            String pokerhand = "";
            // score[r] holds the cards of rank r: index 0 collects the joker, and 1 to 13 the
            // ranks ace to king.
            List<Card>[] score = new List<Card>[14];
            for (int i = 0; i < 14; i++) score[i] = new List<Card>();
            foreach (Card c in Hand) score[c.number].Add(c);
            // red[j] marks card j as part of the scoring combination. Marked cards bounce at the
            // end, and the rest are dimmed.
            bool[] red = new bool[5];
            for (int i = 0; i < 5; i++) red[i] = false;
            // paircount is the size of the lowest rank held two or more times, and tripcount the
            // size of a second such rank. Examples: 3,3,8,8,K gives 2 and 2; 5,5,5,9,9 gives 3 and
            // 2; 2,2,7,7,7 gives 2 and 3; four of a kind gives 4 and 0.
            int paircount = 0;
            int tripcount = 0;
            // tmppair records whether the first group found is an ace or a face card (J, Q, K),
            // which decides whether a one pair pays.
            bool tmppair = false;
            for (int i = 1; i <= 13; i++)
            {
                if (score[i].Count > 1)
                {
                    if (paircount == 0)
                    {
                        if (i >= 11 || i == 1) tmppair = true;
                        paircount = score[i].Count;
                    }
                    else
                        tripcount = score[i].Count;
                    for (int j = 0; j < 5; j++)
                        if (Hand.ElementAt(j).number == i) red[j] = true;
                }
            }
            // A single joker raises the combination by one card. Four of a kind becomes five,
            // three of a kind becomes four, one pair becomes three of a kind, and two pair (2 and
            // 2) becomes 3 and 2, a full house. Each raised value fails the later conditions, so a
            // hand is raised only once.
            if (score[0].Count == 1)
            {
                if (paircount == 4) //1,1,1,1,J
                    paircount = 5;
                if (paircount == 3 && tripcount == 0)
                    paircount = 4;
                if (paircount == 2)
                    paircount = 3;
                // With no group at all, the joker pairs with the best single card. tmp is the
                // highest rank present, and the pair pays when that rank is a face card or an ace
                // is held. Example: A,4,7,9 with the joker marks the ace; 3,6,9,Q marks the queen;
                // 2,5,7,9 is a one pair that pays nothing.
                if (paircount == 0)
                {
                    int tmp = 0;
                    for (int i = 13; i >= 1; i--)
                        if (score[i].Count == 1) { tmp = i; break; }
                    if (tmp >= 11||score[1].Count==1) tmppair = true;
                    paircount = 2;
                    if (score[1].Count == 1) //1,2,3,4,J
                    {
                        for (int i = 0; i < 5; i++)
                            if (Hand.ElementAt(i).number == 1) red[i] = true;
                    }
                    else if (tmp >= 11)
                    {
                        for (int i = 0; i < 5; i++)
                            if (Hand.ElementAt(i).number == tmp) red[i] = true;
                    }
                }
                // The joker is always part of the combination it completes.
                for (int i = 0; i < 5; i++)
                    if (Hand.ElementAt(i).suit == Suits.Joker)
                        red[i] = true;
            }
            // Labels in order: five of a kind, four of a kind, three of a kind, full house (both
            // the 3+2 and the 2+3 order), two pair, one pair, no pair.
            if (paircount == 5) pokerhand = "ファイブカード";
            if (paircount == 4) pokerhand = "フォーカード";
            if (paircount == 3 && tripcount == 0) pokerhand = "スリーカード";
            if (paircount == 3 && tripcount == 2) pokerhand = "フルハウス";
            if (paircount == 2 && tripcount == 3) pokerhand = "フルハウス";
            if (paircount == 2 && tripcount == 2) pokerhand = "ツーペア";
            if (paircount == 2 && tripcount == 0) pokerhand = "ワンペア";
            if (paircount == 0 && tripcount == 0) pokerhand = "ノーペア";
            {
                // This block tests for a straight and a flush; either one overwrites the pair
                // label set above.
                int straight = 0;
                bool[] list = new bool[15];
                // list[r] is true only for ranks held exactly once, so a paired rank breaks any
                // straight. list[14] repeats the ace, so the ace can end a run as well as start
                // one.
                for (int i = 0; i <= 13; i++) { list[i] = false; if (score[i].Count == 1) list[i] = true; }
                list[14] = list[1];
                // With the joker, each missing rank is tried as a fill from the top down, and the
                // first fill that completes a run wins. Example: 10,J,Q,K with the joker fills 14
                // first, giving a high straight (FindStraight returns 2).
                if (list[0])
                {
                    for (int i = 14; i >= 1; i--)
                        if (!list[i])
                        {
                            list[i] = true;
                            straight = FindStraight(list);
                            list[i] = false;
                            if (straight != 0) break;
                        }
                }
                else
                    straight = FindStraight(list);
                // flash stays true when every non-joker card shares one suit. tmpSuit takes the
                // first real suit seen; a joker met first is replaced by the next card's suit.
                // Example: Joker, ♥, ♥, ♥, ♥ leaves tmpSuit as Heart and flash true.
                bool flash = true;
                Suits tmpSuit = Suits.Null;
                foreach (Card c in Hand)
                {
                    if (tmpSuit == Suits.Null || tmpSuit == Suits.Joker) tmpSuit = c.suit;
                    else if (c.suit != tmpSuit && c.suit != Suits.Joker)
                    {
                        flash = false;
                        break;
                    }
                }
                if (straight != 0)
                {
                    if (flash)
                    {
                        // A royal straight flush needs spades and a run that ends on the ace
                        // (straight == 2). Any other straight flush, including a high one in
                        // another suit, is a plain straight flush.
                        if (tmpSuit == Suits.Spade && straight == 2)
                            pokerhand = "ロイヤルストレートフラッシュ";
                        else
                            pokerhand = "ストレートフラッシュ";
                    }
                    else
                        pokerhand = "ストレート";
                    // Straights and flushes use all five cards, so every card is marked.
                    for (int i = 0; i < 5; i++)
                        red[i] = true;
                }
                else if (flash)
                {
                    pokerhand = "フラッシュ";
                    for (int i = 0; i < 5; i++)
                        red[i] = true;
                }
                // A low one pair pays nothing, so none of its cards are highlighted.
                if (pokerhand == "ワンペア" && !tmppair)
                    for (int i = 0; i < 5; i++)
                        red[i] = false;
                // Adds bet times the multiplier: one pair 1 (only with tmppair), two pair 2, three
                // of a kind 3, straight 4, flush 5, full house 6, four of a kind 10, five of a
                // kind 30, straight flush 100, royal 300. The stake was already deducted in
                // ArrangeCards, so the shown amount is the gross return. Example: bet 3 with two
                // pair adds 6 and shows ツーペア（＋6）.
                switch (pokerhand)
                {
                    case "ノーペア":pokerhand = pokerhand + "（＋0）"; break;
                    case "ワンペア":if (tmppair) { coin = coin + bet; pokerhand = pokerhand + "（＋" + bet.ToString() + "）"; } else pokerhand = pokerhand + "（＋0）"; break;
                    case "ツーペア":coin = coin + bet * 2; pokerhand = pokerhand + "（＋" + (bet * 2).ToString() + "）"; break;
                    case "スリーカード":coin = coin + bet * 3; pokerhand = pokerhand + "（＋" + (bet * 3).ToString() + "）"; break;
                    case "フラッシュ":coin = coin + bet * 5; pokerhand = pokerhand + "（＋" + (bet * 5).ToString() + "）"; break;
                    case "ストレート":coin = coin + bet * 4; pokerhand = pokerhand + "（＋" + (bet * 4).ToString() + "）"; break;
                    case "フルハウス":coin = coin + bet * 6; pokerhand = pokerhand + "（＋" + (bet * 6).ToString() + "）"; break;
                    case "フォーカード":coin = coin + bet * 10; pokerhand = pokerhand + "（＋" + (bet * 10).ToString() + "）"; break;
                    case "ファイブカード":coin = coin + bet * 30; pokerhand = pokerhand + "（＋" + (bet * 30).ToString() + "）"; break;
                    case "ストレートフラッシュ":coin = coin + bet * 100; pokerhand = pokerhand + "（＋" + (bet * 100).ToString() + "）"; break;
                    case "ロイヤルストレートフラッシュ":coin = coin + bet * 300; pokerhand = pokerhand + "（＋" + (bet * 300).ToString() + "）"; break;
                }
                label6.Content = pokerhand;
                label1.Content = "Coins:" + coin.ToString();

                // The 2-second storyboard sets Canvas.Top as the target property for all its
                // children, so each jumpKeyFrames timeline moves its card vertically. Unmarked
                // cards are dimmed to half opacity instead, until the next bet restores them.
                Storyboard nextDelalAnimationStoryboard = new Storyboard();
                nextDelalAnimationStoryboard.Duration = TimeSpan.FromMilliseconds(2000);
                Storyboard.SetTargetProperty(nextDelalAnimationStoryboard, new PropertyPath(Canvas.TopProperty));
                if (red[0])
                    nextDelalAnimationStoryboard.Children.Add(jumpKeyFrames("hand1"));
                else
                    hand1.Opacity = 0.5;
                if (red[1])
                    nextDelalAnimationStoryboard.Children.Add(jumpKeyFrames("hand2"));
                else
                    hand2.Opacity = 0.5;
                if (red[2])
                    nextDelalAnimationStoryboard.Children.Add(jumpKeyFrames("hand3"));
                else
                    hand3.Opacity = 0.5;
                if (red[3])
                    nextDelalAnimationStoryboard.Children.Add(jumpKeyFrames("hand4"));
                else
                    hand4.Opacity = 0.5;
                if (red[4])
                    nextDelalAnimationStoryboard.Children.Add(jumpKeyFrames("hand5"));
                else
                    hand5.Opacity = 0.5;
                nextDelalAnimationStoryboard.Begin(this);
                // Markers are hidden and highlights removed here. The hold flags on the cards stay
                // set until a bet handler returns the cards to the deck.
                hold1.Visibility = System.Windows.Visibility.Hidden;
                hold2.Visibility = System.Windows.Visibility.Hidden;
                hold3.Visibility = System.Windows.Visibility.Hidden;
                hold4.Visibility = System.Windows.Visibility.Hidden;
                hold5.Visibility = System.Windows.Visibility.Hidden;
                hand1.Background = Brushes.Transparent;
                hand2.Background = Brushes.Transparent;
                hand3.Background = Brushes.Transparent;
                hand4.Background = Brushes.Transparent;
                hand5.Background = Brushes.Transparent;
            }
        }

        //ジャンプ
        private Timeline jumpKeyFrames(String p)
        {
            // Builds a timeline for the named card that alternates between 25 and 0 every 250 ms,
            // reaching 0 four times in 2 seconds and ending at 25 as it started. The animated
            // property comes from the parent storyboard in deal().
            DoubleAnimationUsingKeyFrames nextDealAnimation = new DoubleAnimationUsingKeyFrames();
            nextDealAnimation.KeyFrames.Add(new EasingDoubleKeyFrame(25, KeyTime.FromTimeSpan(TimeSpan.FromMilliseconds(0))));
            nextDealAnimation.KeyFrames.Add(new EasingDoubleKeyFrame(00, KeyTime.FromTimeSpan(TimeSpan.FromMilliseconds(250))));
            nextDealAnimation.KeyFrames.Add(new EasingDoubleKeyFrame(25, KeyTime.FromTimeSpan(TimeSpan.FromMilliseconds(500))));
            nextDealAnimation.KeyFrames.Add(new EasingDoubleKeyFrame(00, KeyTime.FromTimeSpan(TimeSpan.FromMilliseconds(750))));
            nextDealAnimation.KeyFrames.Add(new EasingDoubleKeyFrame(25, KeyTime.FromTimeSpan(TimeSpan.FromMilliseconds(1000))));
            nextDealAnimation.KeyFrames.Add(new EasingDoubleKeyFrame(00, KeyTime.FromTimeSpan(TimeSpan.FromMilliseconds(1250))));
            nextDealAnimation.KeyFrames.Add(new EasingDoubleKeyFrame(25, KeyTime.FromTimeSpan(TimeSpan.FromMilliseconds(1500))));
            nextDealAnimation.KeyFrames.Add(new EasingDoubleKeyFrame(00, KeyTime.FromTimeSpan(TimeSpan.FromMilliseconds(1750))));
            nextDealAnimation.KeyFrames.Add(new EasingDoubleKeyFrame(25, KeyTime.FromTimeSpan(TimeSpan.FromMilliseconds(2000))));
            Storyboard.SetTargetName(nextDealAnimation, p);
            return nextDealAnimation;
        }

        //ストレート検索
        private int FindStraight(bool[] n)
        {
            // Scans ranks 1 to 14, counting consecutive true entries, and stops at the first run
            // of five. It returns 2 when the run ends at 14 (10 to ace), 1 for any other run, and
            // 0 when there is none. Example: A,2,3,4,5 returns 1 at i = 5; Q,K,A,2,3 never reaches
            // five in a row and returns 0.
            int stcnt = 0;
            for (int i = 1; i <= 14; i++)
            {
                if (n[i])
                    stcnt++;
                else
                    stcnt = 0;
                if (stcnt == 5)
                {
                    if (i == 14) return 2;//ハイストレート
                    return 1;
                }
            }
            return 0;
        }
        

        private void button3_Click(object sender, RoutedEventArgs e)
        {
            // Bets 3 coins; the click is ignored when the balance is below 3.
            if (coin < 3) return;
            // Returns every hand card to the end of Deck with its hold cleared. The count is
            // captured once in i, and index 0 is removed on each pass, because Hand shrinks as the
            // loop runs.
            for (int i = Hand.Count, j = 0; j < i; j++)
            {
                Hand.ElementAt(0).hold = false;
                Deck.Add(Hand.ElementAt(0));
                Hand.RemoveAt(0);
            }
            // Undoes the dimming from the previous deal().
            hand1.Opacity = 1;
            hand2.Opacity = 1;
            hand3.Opacity = 1;
            hand4.Opacity = 1;
            hand5.Opacity = 1;
            bet = 3;
            // Deducts the stake, shuffles and deals. The buttons then switch to the hold-and-draw
            // phase, where card clicks are accepted.
            ArrangeCards();
            button1.IsEnabled = true;
            button2.IsEnabled = false;
            button3.IsEnabled = false;
            label6.Content = "ホールドするカードを選択してください";
        }

        private void button2_Click(object sender, RoutedEventArgs e)
        {
            // Same steps as the 3-coin bet with a stake of 1; the click is ignored when the
            // balance is below 1.
            if (coin < 1) return;
            for (int i = Hand.Count, j = 0; j < i; j++)
            {
                Hand.ElementAt(0).hold = false;
                Deck.Add(Hand.ElementAt(0));
                Hand.RemoveAt(0);
            }
            hand1.Opacity = 1;
            hand2.Opacity = 1;
            hand3.Opacity = 1;
            hand4.Opacity = 1;
            hand5.Opacity = 1;
            bet = 1;
            ArrangeCards();
            button1.IsEnabled = true;
            button2.IsEnabled = false;
            button3.IsEnabled = false;
            label6.Content = "ホールドするカードを選択してください";
        }
    }
}
