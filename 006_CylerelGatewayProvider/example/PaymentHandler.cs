// Plays iMIS's part for the payment gateway provider, and no more: from the request it takes the
// contact (held as iMIS's database would hold it), an optional web login for the session, the
// payment and the billing address; then it creates and initializes the provider as iMIS does,
// has it process the payment and writes out the provider's response.
using System;
using System.Collections.Specialized;
using System.Globalization;
using System.Web;
using System.Web.SessionState;
using Asi.iBO.Commerce;
using Asi.iBO.ContactManagement;
using Asi.iBO.Financials;
using cylerel.payment;

namespace PaymentHostExample
{
    public class PaymentHandler : IHttpHandler, IRequiresSessionState
    {
        public bool IsReusable
        {
            get { return false; }
        }

        public void ProcessRequest(HttpContext context)
        {
            HttpRequest request = context.Request;
            CContact contact = new CContact(request["contact"] ?? "");
            contact.FirstName = request["firstname"];
            contact.LastName = request["lastname"];
            contact.EmailAddress = request["email"];
            contact.WebLogin = request["weblogin"];
            contact.Save();
            if (!string.IsNullOrEmpty(request["login"]))
                context.Session["LoginUser"] = CContactUser.LoginByWebLogin(request["login"]);

            CPayment payment = new CPayment();
            payment.PaymentAuthorizationAccount = new CPaymentAuthorizationAccount();
            payment.Amount = decimal.Parse(request["amount"], CultureInfo.InvariantCulture);
            payment.CreditCardNumber = request["cardnumber"];
            payment.CreditCardExpiration = request["expiration"];
            payment.CreditCardSecurityCode = request["securitycode"];
            CAddressBasic billingAddress = new CAddressBasic();
            billingAddress.Address1 = request["address1"];
            billingAddress.Address2 = request["address2"];
            billingAddress.City = request["city"];
            billingAddress.StateProvince = request["state"];
            billingAddress.PostalCode = request["zip"];
            billingAddress.Country = request["country"];

            SamplePaymentGatewayProvider provider = new SamplePaymentGatewayProvider();
            provider.Initialize("SamplePaymentGatewayProvider", new NameValueCollection());
            TransactionType transactionType = request["type"] == "refund" ? TransactionType.Refund : TransactionType.Charge;
            PaymentGatewayResponse response = provider.ProcessPayment(transactionType, payment, billingAddress);

            context.Response.ContentType = "text/plain";
            context.Response.Write("Approved: " + response.Approved + "\n");
            context.Response.Write("ApprovalCode: " + response.ApprovalCode + "\n");
            context.Response.Write("AuthorizationCode: " + response.AuthorizationCode + "\n");
            context.Response.Write("ReasonText: " + response.ReasonText + "\n");
            context.Response.Write("RawResponse: " + response.RawResponse + "\n");
        }
    }
}
