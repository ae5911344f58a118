using System;
using DordaNia.Reports.Utils;
using Xunit;

namespace Libraries.Tests
{
    public class DateTimeUtilsTests
    {
        [Fact]
        public void YearWeekGivesTheMondayOfThatWeekAndBadInputGivesMinValue()
        {
            Assert.Equal(new DateTime(2024, 1, 15), DateTimeUtils.GetMondayDateFromYearWeek("2403"));
            Assert.Equal(DateTime.MinValue, DateTimeUtils.GetMondayDateFromYearWeek("243"));
        }
    }
}
