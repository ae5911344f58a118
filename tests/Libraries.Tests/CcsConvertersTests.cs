using System;
using System.Collections.Generic;
using System.Linq;
using Newtonsoft.Json;
using Newtonsoft.Json.Linq;
using VALLANOR.CCS.Client.Entities.CareVacancy;
using VALLANOR.CCS.Client.Entities.Messages;
using VALLANOR.CCS.Client.Entities.SessionReports;
using VALLANOR.CCS.Client.Entities.SessionSubsidies;
using VALLANOR.CCS.Client.Json;
using Xunit;

namespace Libraries.Tests
{
    public class CcsConvertersTests
    {
        [Fact]
        public void AnswerInTheServiceFormsIsReadIntoTheEntity()
        {
            var subsidies = EntityJsonConvert.ParseCollection<SessionSubsidy>(@"{""d"": {""results"": [{
                ""enrolmentID"": ""E-1"", ""sessionReportStartDate"": ""2024-07-01"",
                ""weeklyFeeChargedByService"": ""123.45"", ""weeklyHoursInCare"": 20,
                ""SessionOfCares"": {""results"": [
                    {""date"": ""2024-07-02"", ""startTime"": ""08:30:00"", ""endTime"": ""PT17H15M"", ""absenceIndicator"": ""Y"",
                     ""totalHoursInSession"": """"}]}}]}}");

            var subsidy = subsidies.Single();
            Assert.Equal(new DateTime(2024, 7, 1), subsidy.SessionReportStartDate);
            Assert.Equal(123.45m, subsidy.WeeklyFeeChargedByService);
            Assert.Equal(20m, subsidy.WeeklyHoursInCare);
            var care = subsidy.SessionOfCares.Single();
            Assert.Equal(new DateTime(2024, 7, 2), care.Date);
            Assert.Equal(new TimeSpan(8, 30, 0), care.StartTime);
            Assert.Equal(new TimeSpan(17, 15, 0), care.EndTime);
            Assert.True(care.AbsenceIndicator);
            Assert.Equal(0m, care.TotalHoursInSession);
        }

        [Fact]
        public void RequestIsWrittenInTheServiceForms()
        {
            var report = new SessionReport
            {
                EnrolmentId = "E-1",
                SessionReportStartDate = new DateTime(2024, 7, 1),
                FeeReductionAmount = 99m,
                SessionOfCares = new List<SessionReportCareDate>
                {
                    new SessionReportCareDate { Date = new DateTime(2024, 7, 2), StartTime = new TimeSpan(8, 30, 0), AmountCharged = 12.5m, IsPreSchoolProgram = false }
                }
            };

            var json = JObject.Parse(EntityJsonConvert.Serialize(report));

            Assert.Equal("2024-07-01", (string)json["sessionReportStartDate"]);
            Assert.Null(json["feeReductionAmount"]);
            var care = (JObject)((JArray)json["SessionOfCares"]).Single();
            Assert.Equal("2024-07-02", (string)care["date"]);
            Assert.Equal("08:30:00", (string)care["startTime"]);
            Assert.Equal(JTokenType.String, care["amountCharged"].Type);
            Assert.Equal("12.5", (string)care["amountCharged"]);
            Assert.Equal(JTokenType.Boolean, care["isPreSchoolProgram"].Type);
        }

        [Theory]
        [InlineData(@"""sessionReportStartDate"": ""2024-13-45""")]
        [InlineData(@"""weeklyFeeChargedByService"": ""12,50 AUD""")]
        [InlineData(@"""SessionOfCares"": {""results"": [{""startTime"": ""late""}]}")]
        [InlineData(@"""SessionOfCares"": {""results"": [{""absenceIndicator"": ""maybe""}]}")]
        public void BadValueIsRefused(string member)
        {
            Assert.ThrowsAny<JsonException>(() => EntityJsonConvert.ParseCollection<SessionSubsidy>(@"{""d"": {""results"": [{" + member + "}]}}"));
        }

        [Fact]
        public void ErrorCodesAndAttachmentContentAreReadFromTheirServiceForms()
        {
            var notification = EntityJsonConvert.ParseCollection<CcsNotification>(
                @"{""d"": {""results"": [{""ErrorCodes"": {""results"": [{""errorCode"": ""CCSS-101""}, {""errorCode"": ""CCSS-102""}]}}, {""ErrorCodes"": null}]}}");
            var attachment = EntityJsonConvert.ParseCollection<CcsCorrespondenceAttachment>(
                @"{""d"": {""results"": [{""attachmentContent"": """ + Convert.ToBase64String(new byte[] { 37, 80, 68, 70 }) + @"""}]}}").Single();

            Assert.Equal(new[] { "CCSS-101", "CCSS-102" }, notification[0].ErrorCodes);
            Assert.Empty(notification[1].ErrorCodes);
            Assert.Equal(new byte[] { 37, 80, 68, 70 }, attachment.AttachmentContent);
            Assert.Throws<JsonSerializationException>(() => EntityJsonConvert.ParseCollection<CcsCorrespondenceAttachment>(@"{""d"": {""results"": [{""attachmentContent"": ""%%%""}]}}"));
        }

        [Fact]
        public void VacancyDaySendsEitherItsFlagOrItsSessions()
        {
            var week = new Vacancies
            {
                WeekStartDate = new DateTime(2024, 7, 1),
                Days = new List<VacancyDays>
                {
                    new VacancyDays { Day = "1", AreVacanciesAvailable = false, Sessions = new List<VacancyDaySession>() },
                    new VacancyDays { Day = "2", Sessions = new List<VacancyDaySession> { new VacancyDaySession { SessionType = "FULLDY" } } }
                }
            };

            var json = JObject.Parse(EntityJsonConvert.Serialize(week));
            var days = (JArray)json["Days"];

            Assert.Equal("2024-07-01", (string)json["CCSWeekStartDate"]);
            Assert.False((bool)days[0]["areVacanciesAvailable"]);
            Assert.Null(days[0]["Sessions"]);
            Assert.Null(days[1]["areVacanciesAvailable"]);
            Assert.Equal("FULLDY", (string)days[1]["Sessions"][0]["sessionType"]);

            var read = JsonConvert.DeserializeObject<VacancyDays>(@"{""day"": ""3"", ""areVacanciesAvailable"": ""N""}");
            Assert.False(read.AreVacanciesAvailable);
            Assert.Null(read.Sessions);
        }
    }
}
