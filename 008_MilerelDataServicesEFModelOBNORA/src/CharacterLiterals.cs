namespace Milerel.DataServices.EF.Model.OBNORA
{
    /// <summary>Characters the operations put around values they look up.</summary>
    public static class CharacterLiterals
    {
        /// <summary>The pattern character around a product id in a product lookup.</summary>
        public const string Percentage = "%";
    }
}
