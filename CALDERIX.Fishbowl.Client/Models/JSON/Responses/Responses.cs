/*
 * Reply types named after server messages; statusCode is text here, unlike FbiMsgsRs's int.
 */
namespace CALDERIX.Fishbowl.Client.Models.JSON.Responses
{
    public class ResponseBase
    {
        public string statusCode { get; set; }
        public string statusMessage { get; set; }
    }

    public class LoginRs : ResponseBase
    {
    }

    public class ImportRs : ResponseBase
    {
    }
}
