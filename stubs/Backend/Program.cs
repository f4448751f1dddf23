// A stand-in for the remote back end, not the real service. It answers the REST message API that
// 001_CSharp posts to and the two SOAP services behind the clients of 002_VisualBasic, each call
// in the shape its client expects, with values computed from the request. Nothing is stored.
using System;
using System.Collections.Generic;
using System.Data;
using System.IO;
using System.Linq;
using System.Net;
using System.Text;
using System.Text.Json;
using System.Xml;
using System.Xml.Linq;
using System.Xml.Serialization;

namespace Backend
{
    public class Program
    {
        const string SoapNamespace = "http://schemas.xmlsoap.org/soap/envelope/";
        const string XsiNamespace = "http://www.w3.org/2001/XMLSchema-instance";
        const string XsdNamespace = "http://www.w3.org/2001/XMLSchema";

        static readonly string[] BooleanResults = { "getXMLDoc", "getERPData", "getCatalogProds", "getCatalogProdImgs",
            "getCatalogProdStock", "getSalesRanking", "getUserAccess", "getDocData" };

        // The ByRef parameters that each operation sends back after its result, in this order.
        static readonly Dictionary<string, string[]> Outputs = new Dictionary<string, string[]>
        {
            ["getQData"] = new[] { "strResult" },
            ["getERPData"] = new[] { "strResult" },
            ["getCatalogProds"] = new[] { "strResult" },
            ["getCatalogProdImgs"] = new[] { "strResult" },
            ["getCatalogProdStock"] = new[] { "strResult" },
            ["getSalesRanking"] = new[] { "strResult" },
            ["getDocData"] = new[] { "strResult" },
            ["getUserAccess"] = new[] { "strResult", "blnLicense", "strEquipmentPK" },
            ["getXMLDoc"] = new[] { "strReturnXMLInvoice" },
            ["setUploadFileToPath"] = new[] { "strToVirtualFolder" },
            ["validateAccountByLogin"] = new[] { "arrStrPerInfo" },
            ["getGlobalContactDS"] = new[] { "dsData" },
            ["getContactCustomFieldValue"] = new[] { "dsDataResult" },
            ["getTask"] = new[] { "dsDataResult" },
            ["getTaskCustomFieldValue"] = new[] { "dsDataResult" },
        };

        public static void Main(string[] args)
        {
            var prefix = "http://localhost:" + (args.Length > 0 ? args[0] : "8089") + "/";
            var listener = new HttpListener();
            listener.Prefixes.Add(prefix);
            listener.Start();
            Console.WriteLine("Stand-in back end listening on " + prefix);
            while (true)
            {
                var context = listener.GetContext();
                try
                {
                    Answer(context.Request, context.Response);
                }
                catch (Exception e)
                {
                    try
                    {
                        Reply(context.Response, 500, "text/plain", e.Message);
                    }
                    catch (Exception)
                    {
                        // The caller has gone: drop its connection and serve the next request.
                        context.Response.Abort();
                    }
                }
            }
        }

        static void Answer(HttpListenerRequest request, HttpListenerResponse response)
        {
            var body = new StreamReader(request.InputStream, Encoding.UTF8).ReadToEnd();
            if (request.HttpMethod == "POST" && (request.ContentType ?? "").StartsWith("text/xml"))
            {
                AnswerSoap(body, response);
            }
            else if (request.HttpMethod == "POST" && request.Url.AbsolutePath.EndsWith("/Message"))
            {
                var message = JsonDocument.Parse(body).RootElement;
                if (!message.TryGetProperty("strApiKey", out var apiKey) || string.IsNullOrEmpty(apiKey.GetString()))
                {
                    Reply(response, 401, "text/plain", "invalid credentials");
                    return;
                }
                Reply(response, 200, "application/json", JsonSerializer.Serialize(new
                {
                    strResult = "queued",
                    strType = message.GetProperty("strType"),
                    strTo = message.GetProperty("strTo"),
                    intPriority = message.GetProperty("intPriority")
                }));
            }
            else
            {
                Reply(response, 404, "text/plain", "not found");
            }
        }

        static void AnswerSoap(string body, HttpListenerResponse response)
        {
            // The Body's first element names the operation; its children are the parameters.
            var operation = XDocument.Parse(body).Root.Element(XName.Get("Body", SoapNamespace)).Elements().First();
            var name = operation.Name.LocalName;
            var parameters = operation.Elements().Select(e => (Name: e.Name.LocalName,
                Value: e.HasElements ? string.Join(";", e.Elements().Select(item => item.Value)) : e.Value)).ToList();
            if (parameters.Any(p => p.Name == "strApiKey" && p.Value == ""))
            {
                Reply(response, 500, "text/xml; charset=utf-8", Fault("invalid credentials"));
                return;
            }
            var echo = name + "(" + string.Join(", ", parameters.Select(p => p.Name + "=" + p.Value)) + ")";
            object result = echo;
            if (name == "getDateTime")
            {
                try
                {
                    result = DateTime.Now.ToString(parameters.FirstOrDefault(p => p.Name == "strFormat").Value);
                }
                catch (FormatException e)
                {
                    Reply(response, 500, "text/xml; charset=utf-8", Fault(e.Message));
                    return;
                }
            }
            else if (name == "getLicense")
            {
                result = "licence refused for equipment " + parameters.FirstOrDefault(p => p.Name == "strEquip").Value;
            }
            else if (BooleanResults.Contains(name))
            {
                result = true;
            }
            else if (name == "getCNX" || name == "getCNXbyPK")
            {
                result = DataSetOf(name, parameters);
            }
            var text = new StringBuilder();
            using (var writer = XmlWriter.Create(text, new XmlWriterSettings { OmitXmlDeclaration = true }))
            {
                writer.WriteStartElement("soap", "Envelope", SoapNamespace);
                writer.WriteAttributeString("xmlns", "xsi", null, XsiNamespace);
                writer.WriteAttributeString("xmlns", "xsd", null, XsdNamespace);
                writer.WriteStartElement("Body", SoapNamespace);
                var ns = operation.Name.NamespaceName;
                writer.WriteStartElement(name + "Response", ns);
                WriteValue(writer, name + "Result", ns, result);
                foreach (var output in Outputs.TryGetValue(name, out var names) ? names : new string[0])
                {
                    WriteValue(writer, output, ns,
                        output.StartsWith("bln") ? false
                        : output.StartsWith("arr") ? parameters.Select(p => p.Value).ToArray()
                        : output.StartsWith("ds") ? DataSetOf(name, parameters)
                        : (object)echo);
                }
                writer.WriteEndDocument();
            }
            Reply(response, 200, "text/xml; charset=utf-8", text.ToString());
        }

        // One table named after the operation, with a string column and one value per parameter.
        static DataSet DataSetOf(string name, List<(string Name, string Value)> parameters)
        {
            var table = new DataTable(name);
            foreach (var parameter in parameters)
            {
                table.Columns.Add(parameter.Name, typeof(string));
            }
            table.Rows.Add(parameters.Select(p => (object)p.Value).ToArray());
            var dataSet = new DataSet();
            dataSet.Tables.Add(table);
            dataSet.AcceptChanges();
            return dataSet;
        }

        static void WriteValue(XmlWriter writer, string element, string ns, object value)
        {
            writer.WriteStartElement(element, ns);
            if (value is DataSet dataSet)
            {
                // A DataSet writes itself as .NET does on the wire: its schema, then its diffgram.
                ((IXmlSerializable)dataSet).WriteXml(writer);
            }
            else if (value is string[] items)
            {
                foreach (var item in items)
                {
                    writer.WriteStartElement("anyType", ns);
                    writer.WriteAttributeString("type", XsiNamespace, "xsd:string");
                    writer.WriteString(item);
                    writer.WriteEndElement();
                }
            }
            else
            {
                writer.WriteString(value is bool flag ? (flag ? "true" : "false") : (string)value);
            }
            writer.WriteEndElement();
        }

        static string Fault(string message)
        {
            return "<soap:Envelope xmlns:soap=\"" + SoapNamespace + "\"><soap:Body><soap:Fault><faultcode>soap:Client</faultcode><faultstring>"
                + System.Security.SecurityElement.Escape(message) + "</faultstring><detail /></soap:Fault></soap:Body></soap:Envelope>";
        }

        static void Reply(HttpListenerResponse response, int status, string contentType, string text)
        {
            var bytes = Encoding.UTF8.GetBytes(text);
            response.StatusCode = status;
            response.ContentType = contentType;
            response.ContentLength64 = bytes.Length;
            response.OutputStream.Write(bytes, 0, bytes.Length);
            response.Close();
        }
    }
}
