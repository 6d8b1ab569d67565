// Stand-in for the payment gateway's PrilaFen SOAP service (rox.asmx), a billing service that
// can't be had here. It keeps the service's contract (namespace, binding PrilaFenSoap,
// document/literal, wrapped) and answers from the request: an error when the credentials are
// empty or no known operation is named, otherwise declined, as an unpaid billing service would.
// Only a test's own call to testhook.ashx switches one gateway user to approve.
using System;
using System.Collections.Concurrent;
using System.Linq;
using System.Security.Cryptography;
using System.Text;
using System.Threading;
using System.Web;
using System.Web.Services;
using System.Web.Services.Description;
using System.Web.Services.Protocols;
using System.Xml;
using System.Xml.Serialization;

[WebService(Namespace = PrilaFenStandIn.Ns)]
[WebServiceBinding(Name = "PrilaFenSoap", Namespace = PrilaFenStandIn.Ns)]
public class PrilaFenStandIn : WebService
{
    public const string Ns = "https://www.obsatro.com/prilafen/";
    static readonly string[] TransactionTypes = { "sale", "auth", "capture", "refund", "void", "update" };
    static readonly string[] VaultActions = { "add_customer", "update_customer", "delete_customer" };
    internal static readonly ConcurrentDictionary<string, bool> Approved = new ConcurrentDictionary<string, bool>();
    internal static readonly ConcurrentDictionary<string, string> LastPostString = new ConcurrentDictionary<string, string>();
    static long lastNumber = DateTime.UtcNow.Ticks / TimeSpan.TicksPerSecond;

    static string NewNumber()
    {
        return Interlocked.Increment(ref lastNumber).ToString();
    }

    // The fields received, in the order sent, as name=value pairs joined by &.
    static string PostString(Fields objparameters)
    {
        return string.Join("&", (objparameters.Received ?? new XmlElement[0])
            .Select(field => field.LocalName + "=" + field.InnerText));
    }

    static string Field(Fields objparameters, string name)
    {
        XmlElement field = (objparameters.Received ?? new XmlElement[0]).FirstOrDefault(f => f.LocalName == name);
        return field == null ? null : field.InnerText;
    }

    [WebMethod]
    [SoapDocumentMethod(Ns + "ProcessTransaction", RequestNamespace = Ns, ResponseNamespace = Ns, Use = SoapBindingUse.Literal, ParameterStyle = SoapParameterStyle.Wrapped)]
    public Responses ProcessTransaction(Params objparameters)
    {
        string user = Field(objparameters, "GatewayUserName");
        string vaultAction = Field(objparameters, "Customer_Vault_Action");
        Responses answer = new Responses();
        answer.TRANS_ID = NewNumber();
        answer.ORDERID = Field(objparameters, "OrderID");
        answer.CUSTOMER_VAULT_ID = Field(objparameters, "Customer_Vault_ID");
        if (vaultAction == "add_customer" && string.IsNullOrEmpty(answer.CUSTOMER_VAULT_ID))
            answer.CUSTOMER_VAULT_ID = NewNumber();
        answer.POSTSTRING = PostString(objparameters);
        LastPostString[user ?? ""] = answer.POSTSTRING;

        if (string.IsNullOrEmpty(user))
            Answer(answer, "3", "GatewayUserName is empty");
        else if (string.IsNullOrEmpty(Field(objparameters, "GatewayPassword")))
            Answer(answer, "3", "GatewayPassword is empty");
        else if (!TransactionTypes.Contains(Field(objparameters, "TransactionType")) && !VaultActions.Contains(vaultAction))
            Answer(answer, "3", "Neither TransactionType nor Customer_Vault_Action names a known operation");
        else if (Approved.ContainsKey(user))
        {
            Answer(answer, "1", "Approved");
            answer.AUTH_CODE = answer.TRANS_ID.Substring(answer.TRANS_ID.Length - 6);
        }
        else
            Answer(answer, "2", "Declined");

        answer.FULLRESPONSE = "STATUS_CODE=" + answer.STATUS_CODE + "&STATUS_MSG=" + answer.STATUS_MSG
            + "&TRANS_ID=" + answer.TRANS_ID + "&AUTH_CODE=" + answer.AUTH_CODE + "&ORDERID=" + answer.ORDERID
            + "&CUSTOMER_VAULT_ID=" + answer.CUSTOMER_VAULT_ID;
        return answer;
    }

    static void Answer(Responses answer, string code, string message)
    {
        answer.STATUS_CODE = code;
        answer.STATUS_MSG = message;
    }

    [WebMethod]
    [SoapDocumentMethod(Ns + "ReturnPaymentHash", RequestNamespace = Ns, ResponseNamespace = Ns, Use = SoapBindingUse.Literal, ParameterStyle = SoapParameterStyle.Wrapped)]
    public string ReturnPaymentHash(HashParams objparameters)
    {
        using (SHA256 sha = SHA256.Create())
        {
            byte[] digest = sha.ComputeHash(Encoding.UTF8.GetBytes(PostString(objparameters)));
            return string.Concat(digest.Select(b => b.ToString("x2")));
        }
    }
}

// A request's fields, whatever their names, kept as they were received.
public abstract class Fields
{
    [XmlAnyElement]
    public XmlElement[] Received;
}

[XmlType(Namespace = PrilaFenStandIn.Ns)]
public class Params : Fields
{
}

[XmlType(Namespace = PrilaFenStandIn.Ns)]
public class HashParams : Fields
{
}

[XmlType(Namespace = PrilaFenStandIn.Ns)]
public class Responses
{
    public string STATUS_CODE;
    public string STATUS_MSG;
    public string TRANS_ID;
    public string AUTH_CODE;
    public string AVS_CODE;
    public string AVS_MSG;
    public string CVV2_CODE;
    public string CVV2_MSG;
    public string ORDERID;
    public string CUSTOMER_VAULT_ID;
    public string FULLRESPONSE;
    public string POSTSTRING;
}

// For tests only: ?user=U&approve=1 (or 0) switches approval for gateway user U;
// ?user=U alone returns the POSTSTRING of U's last request.
public class PrilaFenTestHook : IHttpHandler
{
    public bool IsReusable { get { return true; } }

    public void ProcessRequest(HttpContext context)
    {
        string user = context.Request.QueryString["user"] ?? "";
        string approve = context.Request.QueryString["approve"];
        string postString;
        bool wasApproved;
        context.Response.ContentType = "text/plain";
        if (approve == "1")
            PrilaFenStandIn.Approved[user] = true;
        else if (approve == "0")
            PrilaFenStandIn.Approved.TryRemove(user, out wasApproved);
        else if (PrilaFenStandIn.LastPostString.TryGetValue(user, out postString))
            context.Response.Write(postString);
    }
}
