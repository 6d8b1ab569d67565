<%@ WebHandler Class="PaymentHostExample.PaymentHandler" %>
