<%@ WebService Class="workQ_Connect.DataService" %>
