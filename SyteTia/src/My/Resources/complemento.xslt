<?xml version="1.0" encoding="UTF-8"?>
<!-- Complemento que estos comprobantes no generan: no aporta campos a la cadena original -->
<xsl:stylesheet version="1.0" xmlns:xsl="http://www.w3.org/1999/XSL/Transform"/>
