<%@ WebService Class="UserInfo" %>
