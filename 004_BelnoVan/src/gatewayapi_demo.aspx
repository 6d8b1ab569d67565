<%@ Page AutoEventWireup="false" Inherits="BelnoVan.GatewayAPI_Demo" %>
<!DOCTYPE html PUBLIC "-//W3C//DTD XHTML 1.0 Transitional//EN" "http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd">
<html xmlns="http://www.w3.org/1999/xhtml">
<head id="Head1" runat="server">
  <title>Gateway API Demo</title>
</head>
<body>
  <form id="form1" runat="server">
    <p><asp:Label ID="MSG" runat="server" /></p>
    <table>
      <tr><td>TransactionType</td><td><asp:DropDownList ID="TransactionType" runat="server"><asp:ListItem Value=""></asp:ListItem><asp:ListItem Value="sale">sale</asp:ListItem><asp:ListItem Value="auth">auth</asp:ListItem><asp:ListItem Value="capture">capture</asp:ListItem><asp:ListItem Value="refund">refund</asp:ListItem><asp:ListItem Value="void">void</asp:ListItem><asp:ListItem Value="update">update</asp:ListItem></asp:DropDownList></td></tr>
      <tr><td>GatewayUserName</td><td><asp:TextBox ID="GatewayUserName" runat="server" /></td></tr>
      <tr><td>GatewayPassword</td><td><asp:TextBox ID="GatewayPassword" runat="server" TextMode="Password" /></td></tr>
      <tr><td>PaymentType</td><td><asp:DropDownList ID="PaymentType" runat="server"><asp:ListItem Value="creditcard">creditcard</asp:ListItem><asp:ListItem Value="check">check</asp:ListItem></asp:DropDownList></td></tr>
      <tr><td>TransactionID</td><td><asp:TextBox ID="TransactionID" runat="server" /></td></tr>
      <tr><td>CCNumber</td><td><asp:TextBox ID="CCNumber" runat="server" /></td></tr>
      <tr><td>CCExpDate</td><td><asp:TextBox ID="CCExpDate" runat="server" /></td></tr>
      <tr><td>CVV</td><td><asp:TextBox ID="CVV" runat="server" /></td></tr>
      <tr><td>CheckName</td><td><asp:TextBox ID="CheckName" runat="server" /></td></tr>
      <tr><td>CheckABA</td><td><asp:TextBox ID="CheckABA" runat="server" /></td></tr>
      <tr><td>CheckAccount</td><td><asp:TextBox ID="CheckAccount" runat="server" /></td></tr>
      <tr><td>AccountHolderType</td><td><asp:DropDownList ID="AccountHolderType" runat="server"><asp:ListItem Value="business">business</asp:ListItem><asp:ListItem Value="personal">personal</asp:ListItem></asp:DropDownList></td></tr>
      <tr><td>AccountType</td><td><asp:DropDownList ID="AccountType" runat="server"><asp:ListItem Value="checking">checking</asp:ListItem><asp:ListItem Value="savings">savings</asp:ListItem></asp:DropDownList></td></tr>
      <tr><td>SecCode</td><td><asp:DropDownList ID="SecCode" runat="server"><asp:ListItem Value="PPD">PPD</asp:ListItem><asp:ListItem Value="WEB">WEB</asp:ListItem><asp:ListItem Value="TEL">TEL</asp:ListItem><asp:ListItem Value="CCD">CCD</asp:ListItem></asp:DropDownList></td></tr>
      <tr><td>Amount</td><td><asp:TextBox ID="Amount" runat="server" /></td></tr>
      <tr><td>OrderDescription</td><td><asp:TextBox ID="OrderDescription" runat="server" /></td></tr>
      <tr><td>Tax</td><td><asp:TextBox ID="Tax" runat="server" /></td></tr>
      <tr><td>Shipping</td><td><asp:TextBox ID="Shipping" runat="server" /></td></tr>
      <tr><td>OrderID</td><td><asp:TextBox ID="OrderID" runat="server" /></td></tr>
      <tr><td>PONumber</td><td><asp:TextBox ID="PONumber" runat="server" /></td></tr>
      <tr><td>FirstName</td><td><asp:TextBox ID="FirstName" runat="server" /></td></tr>
      <tr><td>LastName</td><td><asp:TextBox ID="LastName" runat="server" /></td></tr>
      <tr><td>Company</td><td><asp:TextBox ID="Company" runat="server" /></td></tr>
      <tr><td>Address1</td><td><asp:TextBox ID="Address1" runat="server" /></td></tr>
      <tr><td>Address2</td><td><asp:TextBox ID="Address2" runat="server" /></td></tr>
      <tr><td>City</td><td><asp:TextBox ID="City" runat="server" /></td></tr>
      <tr><td>State</td><td><asp:TextBox ID="State" runat="server" /></td></tr>
      <tr><td>Zip</td><td><asp:TextBox ID="Zip" runat="server" /></td></tr>
      <tr><td>Country</td><td><asp:TextBox ID="Country" runat="server" /></td></tr>
      <tr><td>Phone</td><td><asp:TextBox ID="Phone" runat="server" /></td></tr>
      <tr><td>Fax</td><td><asp:TextBox ID="Fax" runat="server" /></td></tr>
      <tr><td>EMail</td><td><asp:TextBox ID="EMail" runat="server" /></td></tr>
      <tr><td>Website</td><td><asp:TextBox ID="Website" runat="server" /></td></tr>
      <tr><td>ShippingFirstName</td><td><asp:TextBox ID="ShippingFirstName" runat="server" /></td></tr>
      <tr><td>ShippingLastName</td><td><asp:TextBox ID="ShippingLastName" runat="server" /></td></tr>
      <tr><td>ShippingCompany</td><td><asp:TextBox ID="ShippingCompany" runat="server" /></td></tr>
      <tr><td>ShippingAddress1</td><td><asp:TextBox ID="ShippingAddress1" runat="server" /></td></tr>
      <tr><td>ShippingAddress2</td><td><asp:TextBox ID="ShippingAddress2" runat="server" /></td></tr>
      <tr><td>ShippingCity</td><td><asp:TextBox ID="ShippingCity" runat="server" /></td></tr>
      <tr><td>ShippingState</td><td><asp:TextBox ID="ShippingState" runat="server" /></td></tr>
      <tr><td>ShippingZip</td><td><asp:TextBox ID="ShippingZip" runat="server" /></td></tr>
      <tr><td>ShippingCountry</td><td><asp:TextBox ID="ShippingCountry" runat="server" /></td></tr>
      <tr><td>ShippingEmail</td><td><asp:TextBox ID="ShippingEmail" runat="server" /></td></tr>
      <tr><td>Tracking_Number</td><td><asp:TextBox ID="Tracking_Number" runat="server" /></td></tr>
      <tr><td>Shipping_Carrier</td><td><asp:TextBox ID="Shipping_Carrier" runat="server" /></td></tr>
      <tr><td>ProcessorID</td><td><asp:TextBox ID="ProcessorID" runat="server" /></td></tr>
      <tr><td>Descriptor</td><td><asp:TextBox ID="Descriptor" runat="server" /></td></tr>
      <tr><td>DescriptorPhone</td><td><asp:TextBox ID="DescriptorPhone" runat="server" /></td></tr>
      <tr><td>Merchant_Defined_Field_1</td><td><asp:TextBox ID="Merchant_Defined_Field_1" runat="server" /></td></tr>
      <tr><td>Merchant_Defined_Field_2</td><td><asp:TextBox ID="Merchant_Defined_Field_2" runat="server" /></td></tr>
      <tr><td>Customer_Vault_Action</td><td><asp:DropDownList ID="Customer_Vault_Action" runat="server"><asp:ListItem Value=""></asp:ListItem><asp:ListItem Value="add_customer">add_customer</asp:ListItem><asp:ListItem Value="update_customer">update_customer</asp:ListItem><asp:ListItem Value="delete_customer">delete_customer</asp:ListItem></asp:DropDownList></td></tr>
      <tr><td>Customer_Vault_ID</td><td><asp:TextBox ID="Customer_Vault_ID" runat="server" /></td></tr>
      <tr><td>Payment_Plan_SKU</td><td><asp:TextBox ID="Payment_Plan_SKU" runat="server" /></td></tr>
    </table>
    <asp:ImageButton ID="ContinueButton" runat="server" ImageUrl="~/images/continue.png" AlternateText="Continue" />
  </form>
</body>
</html>
