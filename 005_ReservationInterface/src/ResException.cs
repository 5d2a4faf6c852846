using System;

namespace ReservationInterface
{
    /// <summary>
    /// An import rule that a reservation or a payment breaks; its message goes into the answer and
    /// the log.
    /// </summary>
    public class ResException : ApplicationException
    {
        public ResException(string message) : base(message)
        {
        }
    }
}
