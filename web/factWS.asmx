<%@ WebService Language="VB" Class="WS_Facturacion" %>
