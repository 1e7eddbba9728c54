/*
 * Posts shopping cart requests as JSON to a REST service through one shared HttpClient. The static
 * constructor creates the instance and its client, taking the base address and Authorization
 * header from ConfigHelper. Each service method hands its request and an endpoint name to
 * ProcessRequest, which serializes the request, posts it and deserializes the typed response.
 */
using System;

using Microsoft.Http;

using System.Net;

using System.Web.Configuration;

using System.Runtime.Serialization.Json;

using System.Web.Script.Serialization;


using System.Xml.Serialization;

namespace Milerel.DataServices.Business.Base.Helpers
{
    #region " ShoppingCartService "
    public class SvcShoppingCartClient
    {

        #region " Singleton Members "

        private static readonly object _obj = new object();
        /// <summary>
        /// If GetRESTClient throws, for example when new Uri rejects the configured service URL,
        /// the type fails to initialize and every later access throws.
        /// </summary>
        static SvcShoppingCartClient()
        {
            if (_instance == null)
            {
                lock (_obj)
                {
                    if (_instance == null)
                    {
                        _instance = new SvcShoppingCartClient();
                        _instance._restClient = GetRESTClient();
                    }
                }
            }
        }
        private SvcShoppingCartClient() { }
        private static SvcShoppingCartClient _instance = null;
        public static SvcShoppingCartClient Current
        {
            get
            {
                return _instance;
            }
        }

        #endregion

        #region " Rest Service client methods"

        private HttpClient _restClient = null;

        private static HttpClient GetRESTClient()
        {
            HttpClient client = new HttpClient() { BaseAddress = new Uri(ConfigHelper.ShoppingCartServiceURL) };
            // The header value is the literal text "Basic " followed by the user ID, a colon and
            // the password, exactly as ConfigHelper holds them.
            client.DefaultHeaders.Add("Authorization", "Basic " + ConfigHelper.ShoppingCartUserId + ":" + ConfigHelper.ShoppingCartPassword);
            return client;
        }

        /// <summary>
        /// Make the service request and return the results
        /// </summary>
        /// <typeparam name="RQ"></typeparam>
        /// <typeparam name="RS"></typeparam>
        /// <param name="endpoint"></param>
        /// <param name="oReq"></param>
        /// <returns></returns>
        private RS ProcessRequest<RQ, RS>(string endpoint, object oReq)
        {
            HttpContent requestContent = HttpContentExtensions.CreateJsonDataContract<RQ>((RQ)oReq);
            HttpResponseMessage response = _restClient.Post(endpoint, requestContent);
            response.EnsureStatusIsSuccessful();
            return response.Content.ReadAsJsonDataContract<RS>();
        }

        #endregion

        #region " Service methods"
        /// <summary>
        /// Adds the one time product to the cart
        /// </summary>
        /// <param name="req"></param>
        /// <returns></returns>
        public Milerel.DataServices.Business.Base.ShoppingCartHelpers.RespAddShoppingCartItem AddMainProductToCart(Milerel.DataServices.Business.Base.ShoppingCartHelpers.ReqAddShoppingCartItem req)
        {
            // Returns null without calling the service when IsNull() reports the client missing,
            // so callers must handle a null result.
            if (!_restClient.IsNull())
            {
                return ProcessRequest<Milerel.DataServices.Business.Base.ShoppingCartHelpers.ReqAddShoppingCartItem, Milerel.DataServices.Business.Base.ShoppingCartHelpers.RespAddShoppingCartItem>("AddMainProductToCart", req);
            }
            return null;
        }
        /// <summary>
        /// Gets the shopping cart summary
        /// </summary>
        /// <param name="req"></param>
        /// <returns></returns>
        public Milerel.DataServices.Business.Base.ShoppingCartHelpers.RespGetShoppingCartItems GetShoppingCartSummary(Milerel.DataServices.Business.Base.ShoppingCartHelpers.ReqGetShoppingCartItems req)
        {
            if (!_restClient.IsNull())
            {
                // Posts to the GetShoppingCartItems endpoint, not to an endpoint named after this
                // method.
                return ProcessRequest<Milerel.DataServices.Business.Base.ShoppingCartHelpers.ReqGetShoppingCartItems, Milerel.DataServices.Business.Base.ShoppingCartHelpers.RespGetShoppingCartItems>("GetShoppingCartItems", req);
            }
            return null;
        }


        #endregion


    }
    #endregion
}
