<%@ Page %>
<html><head><title>Remates</title></head><body><h1>Remates</h1></body></html>
