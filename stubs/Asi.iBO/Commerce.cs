// Stand-in for iMIS's business-object API (namespace Asi.iBO.Commerce), which can't be had here:
// the base class of a payment gateway provider and what it answers with.
using System.Configuration.Provider;
using Asi.iBO.ContactManagement;
using Asi.iBO.Financials;

namespace Asi.iBO.Commerce
{
    public enum TransactionType
    {
        Charge,
        Refund,
        ChargeProfile
    }

    /// <summary>A payment gateway that iMIS loads as a provider and hands its payments to.</summary>
    public abstract class PaymentGatewayProvider : ProviderBase
    {
        public abstract string AuthorizationAccounts { get; set; }

        public abstract PaymentGatewayResponse ProcessPayment(TransactionType transactionType, CPayment payment, CAddressBasic billingAddress);
    }

    /// <summary>The gateway's answer to one payment.</summary>
    public class PaymentGatewayResponse
    {
        public PaymentGatewayResponse(bool approved, string approvalCode, string reasonText, string rawResponse, string authorizationCode)
        {
            Approved = approved;
            ApprovalCode = approvalCode;
            ReasonText = reasonText;
            RawResponse = rawResponse;
            AuthorizationCode = authorizationCode;
        }

        public bool Approved { get; private set; }
        public string ApprovalCode { get; private set; }
        public string ReasonText { get; private set; }
        public string RawResponse { get; private set; }
        public string AuthorizationCode { get; private set; }
    }
}
