/*
 * Posts JSON requests to the shopping cart REST service through one shared HttpClient. The static
 * constructor builds the single instance and its client from ConfigHelper settings before Current
 * is first read. AddMainProductToCart and GetShoppingCartSummary each pass their request and an
 * endpoint name to ProcessRequest, which serializes the request, posts it relative to the base
 * address and deserializes the reply.
 */
using System;
using System.Net;
using System.Runtime.Serialization.Json;
using Microsoft.Http;

namespace Milerel.DataServices.Business.Base.Helpers
{
    public class SvcShoppingCartClient
    {
        private static readonly object _obj = new object();
        private static SvcShoppingCartClient _instance = null;
        private Microsoft.Http.HttpClient _restClient = null;
        private SvcShoppingCartClient() {}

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
        public static SvcShoppingCartClient Current
        {
            get { return _instance; }
        }

        public ShoppingCartHelpers.RespAddShoppingCartItem AddMainProductToCart(ShoppingCartHelpers.ReqAddShoppingCartItem req)
        {
            // Returns null instead of calling when no client exists, so callers must handle a null
            // response as well as exceptions thrown from ProcessRequest.
            if (_restClient.IsNull())
                return null;

            return ProcessRequest<ShoppingCartHelpers.ReqAddShoppingCartItem, ShoppingCartHelpers.RespAddShoppingCartItem>("AddMainProductToCart", req); ;
        }

        public ShoppingCartHelpers.RespGetShoppingCartItems GetShoppingCartSummary(ShoppingCartHelpers.ReqGetShoppingCartItems req)
        {
            if (_restClient.IsNull())
                return null;

            return ProcessRequest<ShoppingCartHelpers.ReqGetShoppingCartItems, ShoppingCartHelpers.RespGetShoppingCartItems>("GetShoppingCartItems", req); ;
        }

        #region Helper Private Methods

        private static Microsoft.Http.HttpClient GetRESTClient()
        {
            // new Uri throws if ShoppingCartServiceURL is not an absolute URI, which fails type
            // initialization and makes every later use of this class throw.
            Microsoft.Http.HttpClient restClient = new Microsoft.Http.HttpClient { BaseAddress = new Uri(ConfigHelper.ShoppingCartServiceURL)};

            // Added to DefaultHeaders, so this header travels with every request sent by the
            // shared client.
            restClient.DefaultHeaders.Add("Authorization", "Basic " + ConfigHelper.ShoppingCartUserId + ":" + ConfigHelper.ShoppingCartPassword);

            return restClient;
        }

        /// <summary>
        /// Casting oReq to RQ throws InvalidCastException when the object is not an RQ; both
        /// callers pass a request of the matching type.
        /// </summary>
        private RS ProcessRequest<RQ, RS>(string endpoint, object oReq)
        {
            // Wrap the RQ in HttpContent as a JSON payload
            HttpContent content = ((RQ)oReq).CreateJsonDataContract<RQ>();
            // Send the data to the web server.
            HttpResponseMessage response = _restClient.Post(endpoint, content);
            // Throws on a non-success status, so a failed call never reaches deserialization and
            // the caller gets an exception, not an empty response.
            response.EnsureStatusIsSuccessful();

            // Read the JSON data to object
            return response.Content.ReadAsJsonDataContract<RS>();
        }

        #endregion
    }
}
