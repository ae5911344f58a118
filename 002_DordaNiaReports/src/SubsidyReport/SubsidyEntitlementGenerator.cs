/*
 * Static entry points that turn subsidy entitlements and centre details into a report, returned as
 * a stream or as a MigraDoc Document. Each builds a SubsidyEntitlementInternalGenerator with
 * resolved options, and the Document overloads call WriteReport before GetDocument.
 */
using DordaNia.Reports.Entities;
using MigraDoc.DocumentObjectModel;
using System;
using System.Collections.Generic;
using System.IO;

namespace DordaNia.Reports.SubsidyReport
{
    public class SubsidyEntitlementGenerator
    {
        public static Stream Generate(SubsidyEntitlement entity, CentreDetails centreDetails,  SubsidyReportOptions reportOptions = null)
        {
            // A null reportOptions falls back to SubsidyReportOptions.Default, and the stream
            // comes from the generator's own Generate call rather than WriteReport.
            return (new SubsidyEntitlementInternalGenerator(entity, centreDetails, reportOptions ?? SubsidyReportOptions.Default)).Generate();
        }

        public static Document GenerateDocument(SubsidyEntitlement entity, CentreDetails centreDetails, SubsidyReportOptions reportOptions = null)
        {
            var gen = new SubsidyEntitlementInternalGenerator(entity, centreDetails, reportOptions ?? SubsidyReportOptions.Default);
            // The report is written into the generator before its document is fetched.
            gen.WriteReport();
            return gen.GetDocument();
        }

        public static Document GenerateDocument(IEnumerable<SubsidyEntitlement> entities, CentreDetails centreDetails, SubsidyReportOptions reportOptions = null)
        {
            var gen = new SubsidyEntitlementInternalGenerator(entities, centreDetails, reportOptions ?? SubsidyReportOptions.Default);
            gen.WriteReport();
            return gen.GetDocument();
        }

        public static Document GenerateDocument(SubsidyEntitlement entity, CentreDetails centreDetails, Action<SubsidyReportOptions> optionsCreator)
        {
            // Wraps the single entity in a one-element list so the collection overload below does
            // the work.
            return GenerateDocument(new List<SubsidyEntitlement> { entity }, centreDetails, optionsCreator);
        }

        public static Document GenerateDocument(IEnumerable<SubsidyEntitlement> entities, CentreDetails centreDetails, Action<SubsidyReportOptions> optionsCreator)
        {
            var options = SubsidyReportOptions.Default;

            if (optionsCreator != null)
            {
                // The callback edits the options object taken from SubsidyReportOptions.Default in
                // place, and a null callback leaves those defaults unchanged.
                optionsCreator(options);
            }

            var gen = new SubsidyEntitlementInternalGenerator(entities, centreDetails, options);
            gen.WriteReport();
            return gen.GetDocument();
        }
    }
}
