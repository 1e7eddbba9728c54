using DataServicesHost;
using Milerel.DataServices.EF.Model.OBNORA.DataModel;
using Xunit;

namespace BackEnd.Tests
{
    /// <summary>Data-service operations, each run through the host's dispatch (006 -> 005 -> 003).</summary>
    public class DataServiceTests
    {
        [Fact]
        public void AuthorizeMilerelUser_authorizes()
        {
            var output = (AuthorizeMilerelUserOutput)Program.Run("AuthorizeMilerelUser", new AuthorizeMilerelUserInput { UserId = "JDOE" });
            Assert.True(output.Success);
        }
    }
}
