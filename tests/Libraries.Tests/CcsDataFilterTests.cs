using System;
using VALLANOR.CCS.Client;
using VALLANOR.CCS.Client.DataFilters;
using Xunit;

namespace Libraries.Tests
{
    public class CcsDataFilterTests
    {
        [Fact]
        public void FilterGivesTheODataFilterTheServiceExpects()
        {
            var filter = DataFilter.Create<EnrolmentDataFilter>()
                .WithServiceId("190-1")
                .WithEnrolmentId("")
                .WithIncludeHistory(true)
                .WithStartDateRange(new DateTime(2024, 7, 1), new DateTime(2024, 7, 31));

            Assert.Equal("serviceID eq '190-1' and includeHistory eq true and (startDate ge '2024-07-01' and startDate le '2024-07-31')",
                filter.ToODataFilterString());
            Assert.Equal("providerID eq 'O''Brien'", DebtDataFilter.Create().WithProviderId("O'Brien").ToODataFilterString());
        }

        [Fact]
        public void PercentageFilterGivesPlainQueryParameters()
        {
            var filter = DataFilter.Create<ACCSPercentageDataFilter>()
                .WithServiceId("190-1")
                .WithQueryDate(new DateTime(2024, 7, 1))
                .WithChild("123 456", new DateTime(2020, 2, 3));

            Assert.Equal("serviceID=190-1&queryDate=2024-07-01&childCRN=123%20456&childDateOfBirth=2020-02-03", filter.ToQueryString());
        }
    }
}
