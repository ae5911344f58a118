/*
 * Abstract comparable base whose default CompareTo returns 1 for any argument, null included.
 */
namespace VALLANOR.CCS.Client.Entities
{
    public abstract class CCSEntityBase : System.IComparable
    {
        public virtual int CompareTo(object obj)
        {
            return 1;
        }
    }
}
