<%@ WebService Language="C#" Class="JALSAVEL.ScriptM, JALSAVEL.Web" %>
