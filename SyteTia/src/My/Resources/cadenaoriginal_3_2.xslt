<?xml version="1.0" encoding="UTF-8"?>
<!-- Cadena original del CFDI 3.2: || + campos separados por | + || -->
<xsl:stylesheet version="1.0" xmlns:xsl="http://www.w3.org/1999/XSL/Transform" xmlns:cfdi="http://www.sat.gob.mx/cfd/3">
  <xsl:include href="utilerias.xslt"/>
  <xsl:include href="nomina11.xslt"/>
  <xsl:output method="text" encoding="UTF-8"/>
  <xsl:template match="/">|<xsl:apply-templates select="cfdi:Comprobante"/>||</xsl:template>
  <xsl:template match="cfdi:Comprobante">
    <xsl:call-template name="Campos"><xsl:with-param name="lista" select="'version fecha tipoDeComprobante formaDePago condicionesDePago subTotal descuento TipoCambio Moneda total metodoDePago LugarExpedicion NumCtaPago FolioFiscalOrig SerieFolioFiscalOrig FechaFolioFiscalOrig MontoFolioFiscalOrig'"/></xsl:call-template>
    <xsl:apply-templates select="cfdi:Emisor | cfdi:Receptor | cfdi:Conceptos/cfdi:Concepto | cfdi:Impuestos | cfdi:Complemento/*"/>
  </xsl:template>
</xsl:stylesheet>
