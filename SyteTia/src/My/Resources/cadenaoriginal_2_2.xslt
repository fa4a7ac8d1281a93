<?xml version="1.0" encoding="UTF-8"?>
<!-- Cadena original del CFD 2.2: || + campos separados por | + || -->
<xsl:stylesheet version="1.0" xmlns:xsl="http://www.w3.org/1999/XSL/Transform" xmlns:cfd="http://www.sat.gob.mx/cfd/2">
  <xsl:include href="utilerias.xslt"/>
  <xsl:include href="nomina11.xslt"/>
  <xsl:output method="text" encoding="UTF-8"/>
  <xsl:template match="/">|<xsl:apply-templates select="cfd:Comprobante"/>||</xsl:template>
  <xsl:template match="cfd:Comprobante">
    <xsl:call-template name="Campos"><xsl:with-param name="lista" select="'version serie folio fecha noAprobacion anoAprobacion tipoDeComprobante formaDePago condicionesDePago subTotal descuento TipoCambio Moneda total metodoDePago LugarExpedicion NumCtaPago FolioFiscalOrig SerieFolioFiscalOrig FechaFolioFiscalOrig MontoFolioFiscalOrig'"/></xsl:call-template>
    <xsl:apply-templates select="cfd:Emisor | cfd:Receptor | cfd:Conceptos/cfd:Concepto | cfd:Impuestos | cfd:Complemento/*"/>
  </xsl:template>
</xsl:stylesheet>
