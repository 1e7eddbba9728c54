/*
 * Loads one award through the shared listing helper and fails with a validation error when nothing
 * matches. It then attaches the award's sponsors, conditions, related links and related files.
 * Each of these comes from a CALNENIX collection filtered by the award's id and is projected into
 * the matching item type. The Get* helpers return deferred LINQ queries, which DoProcess
 * materializes with ToEntityCollection. When debug logging is on, each query is also enumerated
 * once for its count. The entity passed in must be a GetAwardsProgramListingInput, or the cast
 * throws.
 */
using System.Linq;
using System.Collections.Generic;
using Milerel.DataServices.Business.Base;
using Milerel.DataServices.Common.Interfaces;
using Milerel.DataServices.Business.Base.Helpers;
using Milerel.DataServices.Common;
using Milerel.Logging;
using Milerel.Persistence;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using CALNENIX.API.General.TaxInfo;


namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    internal class GetAwardsProgramDetail : IServiceOperationManager
    {
        static readonly Logger _logger = LogManager.GetCurrentClassLogger();

        public BusinessEntity DoProcess(IBocStateProvider provider, BusinessEntity entity)
        {

            GetAwardsProgramListingInput input = (GetAwardsProgramListingInput)entity;

            // The OBNORA input is converted to the Base data model's input type, because that is
            // what the shared helper takes; the helper returns a list of matching listing items.
            var awards = new AwardsLProgramListingHelper().GetAwardsProgramListingItems(input.As<Milerel.DataServices.EF.Model.Base.DataModel.GetAwardsProgramListingInput>());

            string awardNotFoundMsg = string.Format("Award #{0} not found.", input.AwardId);
            if (awards.Count == 0)
            {
                // An empty result becomes a validation exception carrying the award id, so callers
                // never receive a null award.
                throw ValidationHelpers.CreateException(awardNotFoundMsg);
            }

            // Only the first match is used if the helper returns several; it is converted to the
            // OBNORA listing item type before the child collections are set on it.
            var award = awards.First().As<AwardsProgramListingItem>();
            // ToEntityCollection enumerates each deferred query here, after the collections have
            // been filled inside the helpers.
            award.Sponsors = GetSponsors(award).ToEntityCollection();
            award.Conditions = GetConditions(award).ToEntityCollection();
            award.RelatedLinks = GetRelatedLinks(award).ToEntityCollection();
            award.RelatedFiles = GetRelatedFiles(award).ToEntityCollection();

            return award;
        }

        private IEnumerable<AwardsProgramRelatedLinkItem> GetRelatedLinks(AwardsProgramListingItem award)
        {
            // Links must match the award id and have both WebEnabledFlag and ActiveFlag set to
            // "Y"; Fill then loads the filtered rows.
            var links = Collections.Get<CALNENIX.API.AwardInfo.IAwardProgramLinks>();
            links.Filter.Add("AwardId", CALNENIX.Enumerations.QueryOperatorEnum.Equal, award.AwardId.ToString());
            links.Filter.Add("WebEnabledFlag", CALNENIX.Enumerations.QueryOperatorEnum.Equal, "Y");
            links.Filter.Add("ActiveFlag", CALNENIX.Enumerations.QueryOperatorEnum.Equal, "Y");
            links.Fill();

            // Links are sorted by SortOrder ascending; the projection stays deferred until
            // enumerated.
            var relatedLinks = links.Cast<CALNENIX.API.AwardInfo.IAwardProgramLink>()
                .OrderBy(link => link.SortOrder)
                .Select(link => new AwardsProgramRelatedLinkItem()
                    {
                        DisplayName = link.DisplayLabel,
                        Url = link.UrlPath,
                        SortOrder = link.SortOrder,
                        Description = link.Description
                    });

            // Count() runs the projection once just for logging, so when debug is on the items are
            // built twice.
            if (_logger.IsDebugEnabled)
            {
                _logger.Debug("Got {0} links for award {1}",
                              relatedLinks.Count(),
                              award.AwardId);
            }

            return relatedLinks;
        }

        private IEnumerable<AwardsProgramRelatedFileItem> GetRelatedFiles(AwardsProgramListingItem award)
        {
            // Files are filtered only by award id and WebEnabledFlag; unlike links, no ActiveFlag
            // condition is applied.
            var files = Collections.Get<CALNENIX.API.AwardInfo.IAwardProgramFiles>();
            files.Filter.Add("AwardId", CALNENIX.Enumerations.QueryOperatorEnum.Equal, award.AwardId.ToString());
            files.Filter.Add("WebEnabledFlag", CALNENIX.Enumerations.QueryOperatorEnum.Equal, "Y");
            files.Fill();

            // DisplayName and FileType are read from each file's ResourceInfo rather than from the
            // file row itself.
            var relatedFiles = files.Cast<CALNENIX.API.AwardInfo.IAwardProgramFile>()
                .OrderBy(file => file.SortOrder)
                .Select(file => new AwardsProgramRelatedFileItem()
                    {
                        DisplayName = file.ResourceInfo.UserFriendlyName,
                        FileName = file.FileName,
                        SortOrder = file.SortOrder,
                        Description = file.FileDescription,
                        FileType = file.ResourceInfo.ResourceTypeCodeString
                    });

            if (_logger.IsDebugEnabled)
            {
                _logger.Debug("Got {0} related files for award {1}", relatedFiles.Count(), award.AwardId);
            }

            return relatedFiles;
        }

        private IEnumerable<AwardsProgramSponsorItem> GetSponsors(AwardsProgramListingItem award)
        {
            // FilterBy selects sponsors whose AwardId equals the award's id; no ordering is
            // applied, so sponsors keep the collection's order.
            var sponsors = Collections.Get<CALNENIX.API.AwardInfo.IAwardProgramSponsors>()
                .FilterBy<CALNENIX.API.AwardInfo.IAwardProgramSponsors, CALNENIX.API.AwardInfo.IAwardProgramSponsor, long>(x => x.AwardId, award.AwardId);
                
            var sponsorItems = sponsors.Cast<CALNENIX.API.AwardInfo.IAwardProgramSponsor>()
                .Select(sponsor => new AwardsProgramSponsorItem()
                    {
                        LabelName = sponsor.SponsorLabelName,
                    });

            if (_logger.IsDebugEnabled)
            {
                _logger.Debug("Got {0} sponsors for award {1}",
                              sponsorItems.Count(),
                              award.AwardId);
            }

            return sponsorItems;
        }

        private IEnumerable<AwardsProgramConditionItem> GetConditions(AwardsProgramListingItem award)
        {
            var conditions = Collections.Get<CALNENIX.API.AwardInfo.IAwardProgramConditions>()
                .FilterBy<CALNENIX.API.AwardInfo.IAwardProgramConditions, CALNENIX.API.AwardInfo.IAwardProgramSponsor, long>(x => x.AwardId, award.AwardId);

            // SortOrder is copied onto each condition item, but the conditions themselves are not
            // sorted here.
            var conditionItems = conditions.Cast<CALNENIX.API.AwardInfo.IAwardProgramCondition>()
                .Select(condition => new AwardsProgramConditionItem()
                    {
                        ConditionTypeCode = condition.ConditionTypeCodeString,
                        Description = condition.Description,
                        SortOrder = condition.SortOrder
                    });

            if (_logger.IsDebugEnabled)
            {
                _logger.Debug("Got {0} conditions for award {1}",
                              conditionItems.Count(),
                              award.AwardId);
            }

            return conditionItems;
        }
    }
}
