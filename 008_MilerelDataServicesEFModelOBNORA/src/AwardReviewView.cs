using Milerel.DataServices.Common.Enums;
using Milerel.DataServices.Common.Interfaces;

namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    public partial class AwardReviewView
    {

    }
}
