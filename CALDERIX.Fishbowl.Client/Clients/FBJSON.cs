using Newtonsoft.Json;
using Newtonsoft.Json.Serialization;
using Newtonsoft.Json.Linq;
using System.Collections;
using System.Collections.Generic;
using System.Linq;
using System;
using CALDERIX.Fishbowl.Client.Models.JSON;
using CALDERIX.Fishbowl.Client.Models.JSON.Requests;
using CALDERIX.Fishbowl.Client.Models.JSON.Responses;
using CALDERIX.Fishbowl.Client.Exceptions;

namespace CALDERIX.Fishbowl.Client.Clients
{
    public static class FBJSON
    {
        /// <summary>
        /// Deserializes an object from a JSON string
        /// </summary>
        public static T Deserialize<T>(string json)
        {
            return JsonConvert.DeserializeObject<T>(json);
        }

        /// <summary>
        /// Reads the reply message named after T (e.g. "LoginRs") from the FbiMsgsRs of a raw
        /// reply; default(T) when the reply holds no message of that name.
        /// </summary>
        public static T DeserialiseResponse<T>(string json, bool ignore_errors)
        {
            var rs = JObject.Parse(json)["FbiJson"]?["FbiMsgsRs"]?[typeof(T).Name];
            if (rs == null || rs.Type == JTokenType.Null) return default(T);

            var serializer = JsonSerializer.Create(new JsonSerializerSettings()
            {
                Converters = { new ListAndObjectConverter() },
                Error = (ser, err) =>
                {
                    err.ErrorContext.Handled = ignore_errors;
                }
            });
            return rs.ToObject<T>(serializer);
        }

        /// <summary>
        /// Serializes an object
        /// </summary>
        /// <param name="rq">Object to serialize</param>
        /// <param name="ignore_errors">Serialize with ignoreing JSON serialization errors.<br/>
        /// Use of this is not recommended, as it may lead to a terminal deserialization error, but can be useful for debugging</param>
        internal static string Serialize(FbiJsonEnvelope rq, bool ignore_errors = false)
        {
            //catching the FbiMsgsRq and modifying the property name
            var rs_prop = rq.FbiJson.FbiMsgsRq.FirstOrDefault();
            // A "Type" suffix is removed from the name, e.g. "LoginRqType" becomes "LoginRq".
            // Replace removes every "Type" in the name, not only the suffix.
            if (rs_prop.Key.EndsWith("Type"))
            {
                rq.FbiJson.FbiMsgsRq.Remove(rs_prop.Key);
                var new_key = rs_prop.Key.Replace("Type", "");
                rq.FbiJson.FbiMsgsRq.Add(new_key, rs_prop.Value); //Adding in the corrected name.
            }

            // Null properties are left out of the message entirely.
            return JsonConvert.SerializeObject(rq, Formatting.Indented, new JsonSerializerSettings()
            {
                NullValueHandling = NullValueHandling.Ignore,
                Error = (ser, err) =>
                {
                    // Setting Handled to true skips the failing member and serialization goes on.
                    err.ErrorContext.Handled = ignore_errors;
                }
            });
        }
    }

    /// <summary>
    /// Claims generic lists of non-system classes; only the write side is shown.
    /// </summary>
    internal class ListAndObjectConverter : JsonConverter
    {
        public override bool CanConvert(Type objectType)
        {
            if (objectType.Name.Contains("List"))
            {
                var list_type = objectType.GenericTypeArguments.FirstOrDefault();
                // Throws on a non-generic type whose name contains "List", as FirstOrDefault
                // returns null.
                if (list_type.IsClass && !list_type.Namespace.Contains("System")) return true;
            }
            return false;
        }

        /// <summary>
        /// The server sends a single object where a list holds one entry, so either form is read
        /// into the list.
        /// </summary>
        public override object ReadJson(JsonReader reader, Type objectType, object existingValue, JsonSerializer serializer)
        {
            var token = JToken.Load(reader);
            if (token.Type == JTokenType.Null) return null;

            var list = (IList)Activator.CreateInstance(objectType);
            var item_type = objectType.GenericTypeArguments.First();
            foreach (var item in token is JArray ? token.Children().ToArray() : new[] { token })
            {
                list.Add(item.ToObject(item_type, serializer));
            }
            return list;
        }

        public override void WriteJson(JsonWriter writer, object value, JsonSerializer serializer)
        {
            throw new NotImplementedException();
        }
    }
}
