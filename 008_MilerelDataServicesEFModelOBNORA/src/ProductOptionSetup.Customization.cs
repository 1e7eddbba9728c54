namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    public partial class ProductOptionSetup
    {

    }
}
