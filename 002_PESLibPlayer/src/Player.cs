/*
 * Holds the player record in one static array, so every Player and each Utility built afterwards
 * uses the array last assigned.
 */
namespace PESLib.Player
{
    public class Player
    {
        private static byte[] playerData;

        public Player()
        { 
        }

        public Player(byte[] player)
        {
            playerData = player;
        }

        public byte[] _player
        {
            get
            {
                return playerData;
            }
            set
            {
                playerData = value;
            }
        }
    }
}
