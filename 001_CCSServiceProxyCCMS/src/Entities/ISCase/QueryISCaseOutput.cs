using System.Collections;
using System.Collections.Generic;
using Newtonsoft.Json;

namespace CCSServiceProxy.CCMS.Entities.ISCase
{
    /// <summary>
    /// IS Case query output response.
    /// Inherits from <see cref="ResponseBaseEntity"/>.
    /// </summary>
    public class QueryISCaseOutput : ResponseBaseEntity
    {
        /// <summary>
        /// Null when the response has no case list.
        /// </summary>
        public ListOfISCases ListOfISCases { get; set; }
    }

    /// <summary>
    /// Represents the list of IS Cases this is returned from the server.
    /// </summary>
    /// <seealso cref="IEnumerable&lt;CCSServiceProxy.CCMS.Entities.ISCase.ISCase&gt;" />
    [JsonObject]
    public class ListOfISCases : IEnumerable<ISCase>
    {
        /// <summary>
        /// The list of Innovative Solutions (IS) cases.
        /// </summary>
        public List<ISCase> ISCase { get; set; }

        /// <inheritdoc />
        public IEnumerator<ISCase> GetEnumerator()
        {
            // Unlike the other lists, ISCase has no initial value, so it stays null unless the
            // JSON supplies it. In that case this returns null and a foreach would throw.
            return ISCase?.GetEnumerator();
        }

        /// <inheritdoc />
        IEnumerator IEnumerable.GetEnumerator()
        {
            // Same null behaviour as the generic enumerator above.
            return ISCase?.GetEnumerator();
        }
    }
}
