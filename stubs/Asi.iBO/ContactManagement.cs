// Stand-in for iMIS's business-object API (namespace Asi.iBO.ContactManagement), which can't be
// had here. In place of iMIS's database, the contacts are those the host holds (Save) for the
// request it is handling; a web login is known when a held contact has it.
using System.Collections.Generic;
using System.Linq;
using System.Web;

namespace Asi.iBO.ContactManagement
{
    public class CAddressBasic
    {
        public string Address1 { get; set; }
        public string Address2 { get; set; }
        public string City { get; set; }
        public string StateProvince { get; set; }
        public string PostalCode { get; set; }
        public string Country { get; set; }
    }

    public class CContact
    {
        /// <summary>A new contact under the given iMIS ID, for the host to fill and Save.</summary>
        public CContact(string iMISId)
        {
            ID = iMISId;
        }

        /// <summary>The contact held under the iMIS ID; empty when none is.</summary>
        public CContact(IiMISUser user, string iMISId) : this(iMISId)
        {
            CContact held;
            if (Held.TryGetValue(iMISId, out held))
            {
                FirstName = held.FirstName;
                LastName = held.LastName;
                EmailAddress = held.EmailAddress;
                WebLogin = held.WebLogin;
            }
        }

        public string ID { get; private set; }
        public string FirstName { get; set; }
        public string LastName { get; set; }
        public string EmailAddress { get; set; }
        public string WebLogin { get; set; }

        public void Save()
        {
            Held[ID] = this;
        }

        internal static Dictionary<string, CContact> Held
        {
            get
            {
                var held = HttpContext.Current.Items[typeof(CContact)] as Dictionary<string, CContact>;
                if (held == null)
                    HttpContext.Current.Items[typeof(CContact)] = held = new Dictionary<string, CContact>();
                return held;
            }
        }
    }

    public class CContactUser : IiMISUser
    {
        private CContactUser()
        {
        }

        public static CContactUser LoginByWebLogin(string webLogin)
        {
            if (!CContact.Held.Values.Any(contact => contact.WebLogin == webLogin))
                throw new UnableToLoginException("Unknown web login: " + webLogin);
            return new CContactUser();
        }
    }
}
