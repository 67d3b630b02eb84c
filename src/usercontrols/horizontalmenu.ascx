<%@ Control Language="VB" ClassName="horizontalmenu" %>
