// Stand-in for iMIS's business-object API (namespace Asi.iBO.Financials), which can't be had
// here: a card payment as the host hands it to a payment gateway provider.
namespace Asi.iBO.Financials
{
    public class CPaymentAuthorizationAccount
    {
    }

    public class CPayment
    {
        public CPaymentAuthorizationAccount PaymentAuthorizationAccount { get; set; }
        public decimal Amount { get; set; }
        public string CreditCardNumber { get; set; }
        public string CreditCardExpiration { get; set; }
        public string CreditCardSecurityCode { get; set; }
    }
}
