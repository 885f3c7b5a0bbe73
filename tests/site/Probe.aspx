<%@ Page Inherits="NORVIREX.Tests.ProbePage" EnableSessionState="false" %>
