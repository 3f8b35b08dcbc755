/*
 * Builds an e-mail and sends it through the Graph sendMail action on behalf of one user. Send
 * turns user into a /users/{id}/ path with GetUserUrl, then serializes the message object from
 * GetJsonRequest. It POSTs that text through the Oauth context's RestClient, so user must be set
 * before Send is called. Both constructors start ContentType as HTML.
 */
using Newtonsoft.Json.Linq;
using System;
using System.Collections.Generic;
using System.Linq;
using System.Net.Mail;

namespace Garvilix.GRAPH
{
    /// <summary>
    /// An Email sent using Graph API
    /// </summary>
    public class Mail
    {
        public string Subject { get; set; }
        public string Body { get; set; }

        public string ContentType { get; set; }
        public List<string> Recipients { get; set; }


        /// <summary>
        /// Sender of the mail. Its Id fills the /users/{id}/ segment of the sendMail URL, and Send
        /// throws ArgumentNullException while it is null.
        /// </summary>
        public User user { get; set; }

        /// <summary>
        /// Construct a mail from an SMTP mail message
        /// </summary>
        /// <param name="message"></param>
        public Mail(MailMessage message)
        {
            this.Recipients = new List<string>();

            this.Body = message.Body;
            this.Subject = message.Subject;
            // Replaces the empty list set above with the To addresses only. CC and BCC entries are
            // not copied, and ContentType is HTML whatever the message says.
            this.Recipients = message.To.Select(x => x.Address).ToList();
            this.ContentType = "HTML";
        }

        public Mail()
        {
            this.Recipients = new List<string>();
            this.ContentType = "HTML";
        }

        internal static string GetUserUrl(User user)
        {
            if (user == null)
            {
                throw new ArgumentNullException();
            }
            // The trailing slash lets Send append sendMail directly. For example, an Id of abc
            // gives /users/abc/sendMail.
            return string.Format("/users/{0}/", user.Id);
        }

        public void Send(Oauth ctx)
        {
            var userUrl = GetUserUrl(this.user);

            string url = "https://graph.microsoft.com/v1.0" + userUrl + "sendMail";

            var requestBody = this.GetJsonRequest().ToString();

            // The third argument is null and the JSON text goes as the fourth. The reply is not
            // read.
            ctx.RestClient.RestCall(url, "POST", null, requestBody);
        }


        public JObject GetJsonRequest()
        {

            JObject JsonRequest = new JObject();

            JArray recipients = new JArray();
            foreach (var recipient in this.Recipients)
            {
                // Each address becomes {"emailAddress":{"address":...}}. An empty Recipients list
                // yields an empty toRecipients array.
                recipients.Add(new JObject(new JProperty("emailAddress", new JObject(new JProperty("address", recipient)))));
            }

            JsonRequest.Add("message", new JObject(
              new JProperty("subject", this.Subject),
              new JProperty("body", new JObject(
                new JProperty("contentType", this.ContentType),
                new JProperty("content", this.Body)
                )),
              new JProperty("toRecipients", recipients)
              ));

            return JsonRequest;
        }


    }
}
