namespace Milerel.DataServices.Business.OBNORA
{
    /// <summary>
    /// The HTTP-style result a product detail output carries in OperationResult.
    /// </summary>
    public enum ProductDetailOutputOperationResultCode
    {
        Success = 200,
        ProductRedirected = 301
    }
}
