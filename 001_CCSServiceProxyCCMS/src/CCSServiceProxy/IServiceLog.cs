/*
 * Declares a one-method contract for writing string log messages.
 */
namespace CCSServiceProxy
{
    public interface IServiceLog
    {
        void Write(string message);
    }
}
