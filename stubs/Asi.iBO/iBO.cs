// Stand-in for iMIS's business-object API (namespace Asi.iBO), which can't be had here: only
// what the payment gateway provider of part 006 uses.
using System;

namespace Asi.iBO
{
    /// <summary>A user logged in to iMIS.</summary>
    public interface IiMISUser
    {
    }

    /// <summary>Thrown when a login is refused.</summary>
    public class UnableToLoginException : Exception
    {
        public UnableToLoginException(string message) : base(message)
        {
        }
    }
}
