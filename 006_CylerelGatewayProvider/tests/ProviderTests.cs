/*
 * Drives the sample gateway provider end to end: each test posts a payment form to the host's
 * payment handler with a UserID cookie and reads back its plain-text "Name: value" lines. It then
 * queries the gateway's test hook, keyed by the gateway user from the registry, for the fields of
 * the last request it received, or switches that user between approve and decline. The hook's
 * approval flag and the registry password are state shared across tests, so tests that change them
 * restore them in finally. InitializeTests calls the provider directly, without the host.
 */
using System;
using System.Collections.Specialized;
using System.IO;
using System.Linq;
using System.Net;
using System.Text;
using System.Web;
using cylerel.payment;
using Microsoft.Win32;
using Xunit;

namespace CylerelGatewayProvider.Tests
{
    /// <summary>
    /// The provider as iMIS calls it, through the host example on the local host. One class, so
    /// that its tests, which share the gateway user from the registry, run one after another.
    /// </summary>
    public class ProviderThroughHostTests
    {
        const string Host = "http://localhost:8642";
        /// <summary>
        /// Read once, when the class is first used; the tests below change only the password value
        /// under this key, never the user.
        /// </summary>
        static readonly string GatewayUser = (string)Registry.LocalMachine.OpenSubKey("Software\\Evrovia").GetValue("username");
        /// <summary>
        /// xUnit makes a new instance for each test, so session cookies carry between Posts within
        /// one test only, which the session-login test relies on.
        /// </summary>
        readonly CookieContainer browser = new CookieContainer();

        HttpWebResponse Post(string fields, string contact = "c-100")
        {
            // Base64 of the UTF-8 contact ID, the encoding the stub's Secure.Decrypt reverses.
            browser.Add(new Cookie("UserID", Convert.ToBase64String(Encoding.UTF8.GetBytes(contact)), "/", "localhost"));
            var request = (HttpWebRequest)WebRequest.Create(Host + "/imis/payment.ashx");
            request.Method = "POST";
            // Keeps a 302 to the login page as the response itself, so its status and Location can
            // be checked.
            request.AllowAutoRedirect = false;
            request.CookieContainer = browser;
            request.ContentType = "application/x-www-form-urlencoded";
            // Fixed contact, card and address fields, then the caller's fields after a final &,
            // e.g. "weblogin=IBOGuest&type=refund"; %40 decodes to @ and + to a space on the
            // server.
            byte[] body = Encoding.UTF8.GetBytes("contact=" + contact + "&firstname=Ann&lastname=Lee&email=ann%40example.org"
                + "&amount=8.25&cardnumber=4111111111111111&expiration=1030&securitycode=123"
                + "&address1=1+Main+St&address2=Suite+2&city=Town&state=ST&zip=12345&country=US&" + fields);
            using (Stream stream = request.GetRequestStream())
                stream.Write(body, 0, body.Length);
            return (HttpWebResponse)request.GetResponse();
        }

        static NameValueCollection Answer(HttpWebResponse response)
        {
            var answer = new NameValueCollection();
            // Keeps only lines holding ": " and splits each at the first one, so "ApprovalCode: "
            // gives an empty value and a RawResponse value keeps its own = and & intact.
            using (var reader = new StreamReader(response.GetResponseStream()))
                foreach (string line in reader.ReadToEnd().Split('\n').Where(l => l.Contains(": ")))
                    answer[line.Substring(0, line.IndexOf(": "))] = line.Substring(line.IndexOf(": ") + 2);
            return answer;
        }

        /// <summary>
        /// The query is appended after user=, so "&amp;approve=1" switches approval and "" asks for
        /// the last request's field string.
        /// </summary>
        static string StandIn(string query)
        {
            using (var client = new WebClient())
                return client.DownloadString(Host + "/prilafen/testhook.ashx?user=" + GatewayUser + query);
        }

        static NameValueCollection LastGatewayRequest()
        {
            // The hook's string joins raw name=value pairs, so a literal + is escaped first to
            // keep ParseQueryString from turning it into a space.
            return HttpUtility.ParseQueryString(StandIn("").Replace("+", "%2B"));
        }

        [Fact]
        public void ChargeReachesTheGatewayAndItsAnswerComesBack()
        {
            // Starts from decline, since approval lasts on the hook beyond the test that set it.
            StandIn("&approve=0");
            NameValueCollection declined = Answer(Post("weblogin=IBOGuest"));
            NameValueCollection sent = LastGatewayRequest();
            Assert.Equal("False", declined["Approved"]);
            Assert.Equal("Declined", declined["ReasonText"]);
            // ApprovalCode must be the TRANS_ID taken from the gateway's raw answer.
            Assert.Equal(HttpUtility.ParseQueryString(declined["RawResponse"])["TRANS_ID"], declined["ApprovalCode"]);
            // A charge reaches the gateway as a sale.
            Assert.Equal("sale", sent["TransactionType"]);
            Assert.Equal("8.25", sent["Amount"]);
            Assert.Equal("4111111111111111", sent["CCNumber"]);
            Assert.Equal("1030", sent["CCExpDate"]);
            Assert.Equal("123", sent["CVV"]);
            Assert.Equal("Ann", sent["FirstName"]);
            // The same name, email and address go into both billing and shipping fields; the
            // asserts check some of each.
            Assert.Equal("Lee", sent["ShippingLastName"]);
            Assert.Equal("ann@example.org", sent["EMail"]);
            Assert.Equal("ann@example.org", sent["ShippingEmail"]);
            Assert.Equal("1 Main St", sent["Address1"]);
            Assert.Equal("Suite 2", sent["ShippingAddress2"]);
            Assert.Equal("ST", sent["State"]);
            Assert.Equal("12345", sent["ShippingZip"]);

            StandIn("&approve=1");
            try
            {
                NameValueCollection approved = Answer(Post("weblogin=IBOGuest"));
                Assert.Equal("True", approved["Approved"]);
                Assert.Equal("Approved", approved["ReasonText"]);
                Assert.NotEqual("", approved["AuthorizationCode"]);
                Assert.StartsWith("STATUS_CODE=1&", approved["RawResponse"]);
            }
            finally
            {
                // Turned back to decline so later tests are not approved by this one.
                StandIn("&approve=0");
            }
        }

        [Fact]
        public void RefundIsApprovedWithoutCallingTheGateway()
        {
            // Makes sure the hook holds a last request, so the snapshot below has something a
            // gateway call would replace.
            Post("weblogin=IBOGuest").Close();
            string before = StandIn("");
            NameValueCollection refund = Answer(Post("weblogin=IBOGuest&type=refund"));
            Assert.Equal("True", refund["Approved"]);
            Assert.Equal("", refund["ApprovalCode"]);
            // An unchanged last request shows that the refund never reached the gateway.
            Assert.Equal(before, StandIn(""));
        }

        static void SetGatewayPassword(string password)
        {
            // CreateSubKey opens the existing key writable, which needs write access to the
            // machine hive; null deletes the value instead of setting it.
            RegistryKey key = Registry.LocalMachine.CreateSubKey("Software\\Evrovia");
            if (password == null)
                key.DeleteValue("password");
            else
                key.SetValue("password", password);
            key.Close();
        }

        [Fact]
        public void EachPaymentReadsTheCredentialsTheRegistryHoldsThen()
        {
            string password = (string)Registry.LocalMachine.OpenSubKey("Software\\Evrovia").GetValue("password");
            try
            {
                SetGatewayPassword("new:password");
                Post("weblogin=IBOGuest").Close();
                // The new password reaches the gateway, so the provider reads the registry on each
                // payment rather than once at Initialize.
                Assert.Equal("new:password", LastGatewayRequest()["GatewayPassword"]);

                SetGatewayPassword(null);
                NameValueCollection missing = Answer(Post("weblogin=IBOGuest"));
                Assert.Equal("False", missing["Approved"]);
                // Without a password the gateway answers with status 3 and the payment comes back
                // unapproved.
                Assert.StartsWith("STATUS_CODE=3&", missing["RawResponse"]);
            }
            finally
            {
                SetGatewayPassword(password);
            }
        }

        [Fact]
        public void TheSessionsLoggedInUserIsUsedInsteadOfTheGuestLogin()
        {
            // This request saves a contact whose web login is "member" and logs it in to the
            // session; the second Post shares the session cookie, so its unknown web login does
            // not matter.
            Post("weblogin=member&login=member").Close();
            using (HttpWebResponse response = Post("weblogin=someone-else"))
                Assert.Equal(HttpStatusCode.OK, response.StatusCode);
        }

        [Fact]
        public void AFailedGuestLoginRedirectsToTheLoginPage()
        {
            // A fresh instance has no session login, so the unknown web login ends in a redirect
            // to the login page.
            using (HttpWebResponse response = Post("weblogin=someone-else"))
            {
                Assert.Equal(HttpStatusCode.Found, response.StatusCode);
                Assert.StartsWith("/iMISpublic/AsiCommon/Controls/Shared/FormsAuthentication/Login.aspx", response.Headers["Location"]);
            }
        }
    }

    public class InitializeTests
    {
        [Fact]
        public void InitializeFillsInTheDefaultsAndTakesAuthorizationAccounts()
        {
            var provider = new SamplePaymentGatewayProvider();
            // An empty name, so the provider's default name and description must be used.
            provider.Initialize("", new NameValueCollection { { "authorizationAccounts", "VISA,MC" } });
            Assert.Equal("SamplePaymentGatewayProvider", provider.Name);
            Assert.Equal("Processes payments thru the Sample payment gateway.", provider.Description);
            Assert.Equal("VISA,MC", provider.AuthorizationAccounts);
        }

        [Fact]
        public void InitializeRefusesANullConfig()
        {
            Assert.Throws<ArgumentNullException>(() => new SamplePaymentGatewayProvider().Initialize("name", null));
        }
    }
}
