/*
 * Builds one message record and posts it as a JSON body to the Message resource of a REST service,
 * then prints whether the call succeeded and the response text. SetMessage only carries values;
 * Main fills it through its constructor, RestSharp serializes it, and the console waits for Enter
 * before exiting.
 */
using System;
using RestSharp;

public class SetMessage
{

    public string strApiKey;
    public string strApiUser;
    public string strApiPassword;
    public string strType;
    public string strSubType;
    public string strDatetime;
    public string strTo;
    public string strSubject;
    public string strMessage;
    public string strContactID;
    public string strAttachFilesIDs;
    public string strCampaignID;
    public string strSMTPAccountID;
    public string strFromAppID;
    public string strTableRef;
    public string strRefID;
    public int intPriority;


    /// <summary>
    /// Arguments are positional and differ from field order: intPriority comes tenth, right after
    /// strMessage and before strContactID.
    /// </summary>
    public SetMessage(string strApiKey, string strApiUser, string strApiPassword, string strType, string strSubType,
     string strDatetime, string strTo, string strSubject, string strMessage, int intPriority, string strContactID,
     string strAttachFilesIDs, string strCampaignID, string strSMTPAccountID, string strFromAppID, string strTableRef, string strRefID)
    {
        this.strApiKey = strApiKey;
        this.strApiUser = strApiUser;
        this.strApiPassword = strApiPassword;
        this.strType = strType;
        this.strSubType = strSubType;
        this.strDatetime = strDatetime;
        this.strTo = strTo;
        this.strSubject = strSubject;
        this.strMessage = strMessage;
        this.strContactID = strContactID;
        this.strAttachFilesIDs = strAttachFilesIDs;
        this.strCampaignID = strCampaignID;
        this.strSMTPAccountID = strSMTPAccountID;
        this.strFromAppID = strFromAppID;
        this.strTableRef = strTableRef;
        this.strRefID = strRefID;
        this.intPriority = intPriority;

    }
}

namespace CSharp
{
    public class Example
    {
        public static void Main(string[] args)
        {
            // The first command-line argument, when given, replaces the default base URL.
            var client = new RestClient(args.Length > 0 ? args[0] : "https://commcenter.example/apis/rest/silver/");
            var request = new RestRequest("Message", Method.POST);
            // Empty strings are sent for the subject, contact, attachment, campaign and account
            // values.
            request.AddJsonBody(new SetMessage("YOUR_API_KEY",
                "YOUR_API_USER", "YOUR_API_PASSWORD", "SMS", "NONE",
                "20180608 083000", "55550100", "", "Hola, este es un correo de parte de Ejemplo Soluciones por REST.",
                0, "", "", "", "",
                "YOUR_APP_ID", "PerPersona", "00000000-0000-0000-0000-000000000000"));
            // Failures show up in the response's fields, such as IsSuccessful, rather than being
            // thrown here.
            IRestResponse response = client.Execute(request);
            Console.WriteLine(response.IsSuccessful);
            Console.WriteLine(response.Content);
            // Keeps the console window open until Enter is pressed.
            Console.ReadLine();
        }
    }
}
