<%@ WebService Language="VB" Class="DisSales.ws.wsCustomer" %>
