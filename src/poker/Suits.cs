namespace poker
{
    public enum Suits
    {
        Spade, Club, Heart, Diamond, Joker, Null
    }
}
