namespace poker
{
    public class Card
    {
        public Suits suit;
        public int number;
        public bool hold;

        public Card(Suits suit, int number)
        {
            this.suit = suit;
            this.number = number;
        }
    }
}
