<%@ Page %>
<html><head><title>Apelaciones</title></head><body><h1>Apelaciones</h1></body></html>
