/*
 * Implements a payment gateway provider that turns a CPayment and a billing address into an
 * obsatro.Params request for obsatro.PrilaFen, then maps the reply to a PaymentGatewayResponse.
 * ProcessPayment uses two helper chains. Gateway credentials come from a subkey under the local
 * machine registry hive. The payer's name and email come from a CContact built from the session
 * login user and a decrypted cookie ID. Initialize fills in the provider name, description and
 * authorization accounts before the base provider sees the configuration. The code reads
 * HttpContext.Current, so it needs a live ASP.NET request with session state.
 */
using System;

using System.Collections.Specialized;
using System.Diagnostics;
using System.Web;

using Asi.iBO;
using Asi.iBO.Commerce;
using Asi.iBO.ContactManagement;
using Asi.iBO.Financials;
using Asi.iBO.SystemConfig;
using Microsoft.Win32;
using obsatro = CylerelGatewayProvider.obsatro;

namespace cylerel.payment
{
	/// <summary>
	/// Summary description for SamplePaymentGatewayProvider.
	/// </summary>
	public class SamplePaymentGatewayProvider : PaymentGatewayProvider
	{
		/// <summary>
		/// Holds the configured authorizationAccounts value; it stays empty unless Initialize finds
		/// a non-empty setting.
		/// </summary>
		private string mAuthorizationAccounts = string.Empty;

		public override string AuthorizationAccounts
		{
			get { return mAuthorizationAccounts; }
			set { mAuthorizationAccounts = value; }
		}

		public override void Initialize(string name, NameValueCollection config)
		{
			if (config == null)
				throw new ArgumentNullException("config");
			if (name == null || name.Length == 0)
				name = "SamplePaymentGatewayProvider";
			// Remove must come before Add because NameValueCollection.Add appends to an existing
			// key, so an empty description entry would otherwise leave two values under one key.
			if (string.IsNullOrEmpty(config["description"]))
			{
				config.Remove("description");
				config.Add("description", "Processes payments thru the Sample payment gateway.");
			}
			if (!string.IsNullOrEmpty(config["authorizationAccounts"]))
				this.mAuthorizationAccounts = config["authorizationAccounts"];			
			
			// Called last so that the base provider receives the defaulted name and the filled-in
			// description.
			base.Initialize(name, config);
		}

		/// <summary>
		/// Logs on to the payment gateway and processes the payment.
		/// </summary>
		/// <param name="transactionType">The type of transaction; typically charge or refund.</param>
		/// <param name="payment">The payment information for the transaction.</param>
		/// <param name="billingAddress">The billing address for the payment.</param>
		/// <returns>
		/// Returns the gateway's response, approved if the gateway authorizes the payment.
		/// </returns>
		public override PaymentGatewayResponse ProcessPayment(
			TransactionType transactionType,
			CPayment payment,
			CAddressBasic billingAddress)
		{
			try
			{
				#region Prepare the transaction request
				CPaymentAuthorizationAccount paymentAuthorizationAccount = payment.PaymentAuthorizationAccount;

				bool shouldDuplicateShippingInfo = false;
                    CContact contact = null;
                    // Resolved first because the name and email fields below read from this
                    // contact.
                    contact = this.ObtainCContact();
                    obsatro.PrilaFen ra = new obsatro.PrilaFen();
                    obsatro.Params pa = new obsatro.Params();
                    obsatro.Responses re = new obsatro.Responses();
                    string cred = "";
                    string[] words;
    				char[] splitter = {':'};
				
				cred = this.GetCredentialsFromRegistry();
    
    				// Limiting the split to two parts keeps colons inside the password: "u:p:q"
    				// gives user "u" and password "p:q". When either registry value is missing,
    				// the helper returns an empty string, which splits into one empty element, so
    				// both the user name and the password end up empty.
    				words = cred.Split(splitter, 2);

                    pa.GatewayUserName = words[0];
			    pa.GatewayPassword = words.Length > 1 ? words[1] : "";
                    pa.PaymentType = "creditcard";
                    pa.FirstName = contact.FirstName;
                    pa.LastName = contact.LastName;
                    pa.EMail = contact.EmailAddress;
                    pa.Website = "";
                    pa.Address1 = billingAddress.Address1;
                    pa.Address2 = billingAddress.Address2;
                    pa.City = billingAddress.City;
                    pa.State = billingAddress.StateProvince;
                    pa.Zip = billingAddress.PostalCode;
                    pa.Country = billingAddress.Country;

				#region Determine transaction type

				// Only Refund sets the flag; Charge, ChargeProfile and any other type leave it
				// false and take the sale path.
				switch(transactionType)
				{
					case TransactionType.Charge:
						shouldDuplicateShippingInfo = false;
						break;
					case TransactionType.Refund:
						shouldDuplicateShippingInfo = true;
						break;
					case TransactionType.ChargeProfile:
						shouldDuplicateShippingInfo = false;
						break;
				}
				#endregion

				if (!shouldDuplicateShippingInfo)
				{
					#region Charges

						#region Charge payload

						// The shipping fields are copied from the billing address and the contact,
						// so the gateway receives the same name and address for both.
						pa.TransactionType = "sale";
                        pa.Amount = Convert.ToString(payment.Amount);
                        pa.CCExpDate = payment.CreditCardExpiration;
                        pa.CCNumber = payment.CreditCardNumber;
                        pa.CVV = payment.CreditCardSecurityCode;
                        pa.ShippingAddress1 = billingAddress.Address1;
                        pa.ShippingAddress2 = billingAddress.Address2;
                        pa.ShippingCity = billingAddress.City;
                        pa.ShippingZip = billingAddress.PostalCode;
                        pa.ShippingCountry = billingAddress.Country;
                        pa.ShippingEmail = contact.EmailAddress;
                        pa.ShippingFirstName = contact.FirstName;
                        pa.ShippingLastName = contact.LastName;
                        // This is the only gateway call; the refund branch returns before re would
                        // be read.
                        re = ra.ProcessTransaction(pa);
						#endregion
					#endregion
				}
				else
				{
					#region Refunds
                        return new PaymentGatewayResponse(true, "", "", "", "");
					#endregion
				}
				#endregion

				#region Process the request

				bool approved = false;
				string approvalCode = "";
				string reasonText = "";
				string authorizationCode = "";
				string rawResponse = "";

                reasonText = re.STATUS_MSG;
                authorizationCode = re.AUTH_CODE;
                // TRANS_ID is passed on as the approval code and AUTH_CODE as the authorization
                // code; the constructor below takes the raw response before the authorization
                // code.
                approvalCode = re.TRANS_ID;
                rawResponse = re.FULLRESPONSE;

				// Only a status code of exactly "1" approves; "2" or any other value gives a
				// decline, and STATUS_MSG is carried along as the reason text.
				if (re.STATUS_CODE == "1")
				{
					approved = true;
				}
				else if (re.STATUS_CODE == "2")
				{
					approved = false;
				}
				else
				{
					approved = false;
				}

				PaymentGatewayResponse gatewayResponse = new PaymentGatewayResponse(
					approved,
					approvalCode,
					reasonText,
					rawResponse,
					authorizationCode);
				return gatewayResponse;
				#endregion
			}
			finally
			{
				#region Clean up
				#endregion
			}
		}
            private string GetCurrentiMISID()
            {
                string iMISID = "";

                // With no UserID cookie the ID stays empty and no decryption is tried; otherwise
                // the cookie value goes through Secure.Decrypt.
                if (HttpContext.Current.Request.Cookies["UserID"] != null)
                {
                    iMISID = HttpContext.Current.Request.Cookies["UserID"].Value;
                    Secure sec = new Secure();
                    iMISID = sec.Decrypt(iMISID);
                }

                return iMISID;
            }

            private CContact ObtainCContact()
            {
                // Get clienst iMIS ID based on login
                IiMISUser user = null;
                CContact contact = null;

                // The session entry is cast directly; when nobody is logged in, the guest web
                // login is tried instead.
                user = (IiMISUser)HttpContext.Current.Session["LoginUser"];
                if (user == null)
                {
                    try
                    {
                        user = CContactUser.LoginByWebLogin("IBOGuest");
                    }
                    catch (UnableToLoginException)
                    {
                        // If even the guest login fails, the browser is sent to the forms
                        // authentication login page, with default.aspx as the return URL.
                        HttpContext.Current.Response.Redirect("/iMISpublic/AsiCommon/Controls/Shared/FormsAuthentication/Login.aspx?ReturnUrl=default.aspx");
                    }
                }

                // The contact pairs the resolved user with the ID taken from the cookie.
                contact = new CContact(user, GetCurrentiMISID());
                return contact;
            }

            private string GetCredentialsFromRegistry()
            {
                string retValue = "";
                string userName = "";
                string password = "";
                RegistryKey nelxKey = null;

                // The subkey is opened read-only; if it is missing, it is created, so the lookups
                // below run against an empty key and yield no credentials.
                nelxKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\\Evrovia");

                    if (nelxKey == null)
                    {
                        nelxKey = Microsoft.Win32.Registry.LocalMachine.CreateSubKey("Software\\Evrovia");
                    }

                    if (nelxKey.GetValue("username") != null)
                    {
				userName = (string)nelxKey.GetValue("username");
			}
                    if (nelxKey.GetValue("password") != null)
                    {
				password = (string)nelxKey.GetValue("password");
			}
				// Both values must be non-empty; a user name without a password gives an empty
				// result rather than "user:".
				if ((userName != "") && (password != ""))
				{
					    retValue = userName + ":" + password;
				}
                    // The key is closed before returning, which releases the registry handle.
                    nelxKey.Close();

                    return retValue;

            }
	}
}
