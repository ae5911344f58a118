/*
 * Builds upload results from SupportingDocument data. Each DocumentUploadServiceResult takes the
 * document's Id, FileName and DocumentType, either from an HTTP response load or directly through
 * CreateSuccess. DocumentsUploadServiceResponse then gathers those results into one response whose
 * Success reflects all of them.
 */
using System.Collections.Generic;
using System.Linq;
using VALLANOR.CCS.Client.Converters.Entities;
using Newtonsoft.Json;

namespace VALLANOR.CCS.Client.Entities.Common.Responses
{
	public sealed class DocumentsUploadServiceResponse : ServiceResponse
	{
		/// <summary>
		/// Success is the All over results: true only if every result succeeded. An empty sequence
		/// gives true, and a null one makes All throw. The sequence is stored as given, so a lazy
		/// sequence is enumerated once here and again by each reader of Results.
		/// </summary>
		public static DocumentsUploadServiceResponse CreateResponse(IEnumerable<DocumentUploadServiceResult> results)
		{
			return new DocumentsUploadServiceResponse {Success = results.All(s => s.Success), Results = results};
		}

		/// <summary>
		/// Results defaults to an empty sequence, so a response built without CreateResponse has no
		/// results rather than null.
		/// </summary>
		public IEnumerable<DocumentUploadServiceResult> Results { get; private set; } = Enumerable.Empty<DocumentUploadServiceResult>();
	}

    public class DocumentUploadServiceResult : ServiceResponse
    {
        public string Id { get; private set; }
        public string FileName { get; private set; }
        public string DocumentType { get; private set; }
        /// <summary>
        /// The document fields are copied only when additionalParameters is a SupportingDocument;
        /// otherwise Id, FileName and DocumentType stay null. The base load then runs with null
        /// parameters, so it does not see the document.
        /// </summary>
        internal override async System.Threading.Tasks.Task LoadFromResponseAsync(System.Net.Http.HttpResponseMessage response, object additionalParameters = null)
        {
            if (additionalParameters is SupportingDocument document)
            {
                Id = document.Id;
                FileName = document.FileName;
                DocumentType = document.DocumentType;
            }
            await base.LoadFromResponseAsync(response, null);
        }

        /// <summary>
        /// Builds a successful result straight from the document, with no HTTP response involved.
        /// </summary>
        public static DocumentUploadServiceResult CreateSuccess(SupportingDocument document)
        {
            return new DocumentUploadServiceResult {Success = true, Id = document.Id, FileName = document.FileName, DocumentType = document.DocumentType};
        }
    }
}
