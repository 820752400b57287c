<%@ WebService Language="C#" Class="PDAService" %>
<%-- Stand-in for the parking office's PDAService web service; its code is App_Code/PDAService.cs. --%>
