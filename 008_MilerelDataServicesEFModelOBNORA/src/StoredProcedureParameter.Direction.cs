namespace Milerel.DataServices.EF.Model.OBNORA.DataModel
{
    public partial class StoredProcedureParameter
    {
        /// <summary>The values Direction takes (the numbers of System.Data.ParameterDirection).</summary>
        public static class ParameterDirection
        {
            public const int Input = 1;
        }
    }
}
