<%@ Page %>
<html><head><title>Manos maestras</title></head><body><h1>Manos maestras</h1></body></html>
