/*
 * Builds the detail view of one awards program. The program listing helper finds the matching
 * listing items, and the first one is filled with sponsors, conditions, related links and related
 * files. Each list comes from its own collection, filtered by the award id. An award with no
 * listing entry raises a not-found exception.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Data.Services;
using CALNENIX.API.AwardInfo;
using CALNENIX.API.Core;
using CALNENIX;
using CALNENIX.Enumerations;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Business.Base.Entities;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.EF.Model.Base.DataModel;
using Milerel.Persistence;
using Milerel.Logging;

namespace Milerel.DataServices.Business.Base.ServiceOperations
{
    class GetAwardsProgramDetail : IServiceOperationManager
    {
        private static readonly Logger _logger = LogManager.GetCurrentClassLogger();

        public BusinessEntity DoProcess(IBocStateProvider provider, BusinessEntity entity)
        {
            GetAwardsProgramListingInput input = (GetAwardsProgramListingInput)entity;

            AwardsLProgramListingHelper programHelper = new AwardsLProgramListingHelper();

            var awards = programHelper.GetAwardsProgramListingItems(input);

            string message;
            // For example, AwardId 7 with no listing item raises "Award #7 not found."
            if (awards.Count == 0)
            {
                message = string.Format("Award #{0} not found.", input.AwardId);
                throw ValidationHelpers.CreateException(message);
            }

            // Only the first listing item is used when the helper returns several.
            var awardOutput = awards.First();

            // Each query below is lazy. Its collection is filled when the helper method runs, and
            // the projection and ordering run each time the sequence is enumerated.
            awardOutput.Sponsors = GetSponsors(awardOutput).ToEntityCollection();
            awardOutput.Conditions = GetConditions(awardOutput).ToEntityCollection();
            awardOutput.RelatedLinks = GetRelatedLinks(awardOutput).ToEntityCollection();
            awardOutput.RelatedFiles = GetRelatedFiles(awardOutput).ToEntityCollection();

            return awardOutput;
        }


        private IEnumerable<AwardsProgramRelatedLinkItem> GetRelatedLinks(AwardsProgramListingItem award)
        {
            var links = Collections.Get<IAwardProgramLinks>();
            // Filter values are passed as strings, so the numeric award id is converted and the
            // flags are compared against "Y".
            links.Filter.Add("AwardId", QueryOperatorEnum.Equal, award.AwardId.ToString());
            // Links need both the web-enabled and the active flag. Related files below are
            // filtered only on the web-enabled flag.
            links.Filter.Add("WebEnabledFlag", QueryOperatorEnum.Equal, "Y");
            links.Filter.Add("ActiveFlag", QueryOperatorEnum.Equal, "Y");

            links.Fill();

            // Links are ordered by SortOrder ascending, so the output follows that order rather
            // than the order the rows were loaded in.
            var output = (from link in links.Cast<IAwardProgramLink>()
                          orderby link.SortOrder
                          select new AwardsProgramRelatedLinkItem
                          {
                              DisplayName = link.DisplayLabel,
                              Url = link.UrlPath,
                              SortOrder = link.SortOrder,
                              Description = link.Description
                          });

            // The IsDebugEnabled guard matters because Count() enumerates the query. Without the
            // guard, the projection would also run when debug logging is off.
            if (_logger.IsDebugEnabled)
              _logger.Debug("Got {0} links for award {1}", output.Count(), award.AwardId);

            return output;
        }

        private IEnumerable<AwardsProgramRelatedFileItem> GetRelatedFiles(AwardsProgramListingItem award)
        {
            var links = Collections.Get<IAwardProgramFiles>();
            links.Filter.Add("AwardId", QueryOperatorEnum.Equal, award.AwardId.ToString());
            links.Filter.Add("WebEnabledFlag", QueryOperatorEnum.Equal, "Y");
            links.Fill();

            var output = (from file in links.Cast<IAwardProgramFile>()
                          orderby file.SortOrder
                          select new AwardsProgramRelatedFileItem
                          {
                              // DisplayName and FileType come from the file's ResourceInfo, so
                              // each file record must carry one.
                              DisplayName = file.ResourceInfo.UserFriendlyName,
                              FileName = file.FileName,
                              SortOrder = file.SortOrder,
                              Description = file.FileDescription,
                              FileType = file.ResourceInfo.ResourceTypeCodeString
                          });

            if(_logger.IsDebugEnabled)
              _logger.Debug("Got {0} related files for award {1}", output.Count(), award.AwardId);

            return output;
        }

        private IEnumerable<AwardsProgramSponsorItem> GetSponsors(AwardsProgramListingItem award)
        {
            // Sponsors are filtered by award id only, with no web or active flag, and no orderby
            // is applied.
            var sponsors = Collections.Get<IAwardProgramSponsors>()
                                      .FilterBy<IAwardProgramSponsors, IAwardProgramSponsor, long>(x => x.AwardId, award.AwardId);

            var output = (from sponsor in sponsors.Cast<IAwardProgramSponsor>()
                          select new AwardsProgramSponsorItem
                          {
                              LabelName = sponsor.SponsorLabelName
                          });

            if (_logger.IsDebugEnabled)
                _logger.Debug("Got {0} sponsors for award {1}", output.Count(), award.AwardId);

            return output;
        }

        private IEnumerable<AwardsProgramConditionItem> GetConditions(AwardsProgramListingItem award)
        {
            var conditions = Collections.Get<IAwardProgramConditions>()
                                       .FilterBy<IAwardProgramConditions, IAwardProgramSponsor, long>(x => x.AwardId, award.AwardId);

            // Conditions carry a SortOrder, but no orderby is applied here, so they keep the
            // collection's order.
            var output = (from condition in conditions.Cast<IAwardProgramCondition>()
                          select new AwardsProgramConditionItem
                          {
                              ConditionTypeCode = condition.ConditionTypeCodeString,
                              Description = condition.Description,
                              SortOrder = condition.SortOrder
                          });

            if (_logger.IsDebugEnabled)
                _logger.Debug("Got {0} conditions for award {1}", output.Count(), award.AwardId);

            return output;
        }
    }
}
