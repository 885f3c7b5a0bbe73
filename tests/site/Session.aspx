<%@ Page Inherits="NORVIREX.Tests.ProbePage" %>
