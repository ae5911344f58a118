/*
 * Exception holding server error details, using the first error's message as its own; a null or
 * empty list gives a null message.
 */
namespace VALLANOR.CCS.Client
{
    using System;
    using System.Collections.Generic;
    using System.Linq;

    public class ServerErrorException : Exception
    {
        public IEnumerable<ErrorDetails> Errors { get; private set; }

        public ServerErrorException(IEnumerable<ErrorDetails> errors)
            : base(errors?.FirstOrDefault()?.Message)
        {
            this.Errors = errors;
        }
    }
}
