/*
 * Plain holder for a gift product's id, name, description and direct-price-update flag.
 */
namespace Milerel.DataServices.Business.BaseShadow.OBNORA.ServiceOperations
{
    internal class PossibleGiftInfo
    {
        public long ProductId;
        public string Name;
        public string Description;
        public bool DirectPriceUpdateFlag;
    }
}
