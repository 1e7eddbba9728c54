/*
 * Holds no state or behavior; the constructor does nothing.
 */
namespace Milerel.DataServices.Business.Base.Helpers.Helpers
{
    class SessionStateHelper
    {
        public SessionStateHelper()
        {
        }
    }
}
