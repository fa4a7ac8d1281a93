<?xml version="1.0" encoding="UTF-8"?>
<!-- Utilerias de la cadena original (formato publico del SAT): cada campo presente se escribe
     precedido de | con sus espacios normalizados; los campos ausentes no se escriben. -->
<xsl:stylesheet version="1.0" xmlns:xsl="http://www.w3.org/1999/XSL/Transform">
  <!-- lista: nombres de atributos separados por un espacio, en el orden de la cadena -->
  <xsl:template name="Campos">
    <xsl:param name="nodo" select="."/>
    <xsl:param name="lista"/>
    <xsl:if test="$lista">
      <xsl:variable name="nombre" select="substring-before(concat($lista, ' '), ' ')"/>
      <xsl:variable name="valor" select="$nodo/@*[local-name() = $nombre]"/>
      <xsl:if test="$valor">|<xsl:value-of select="normalize-space($valor)"/></xsl:if>
      <xsl:call-template name="Campos">
        <xsl:with-param name="nodo" select="$nodo"/>
        <xsl:with-param name="lista" select="substring-after($lista, ' ')"/>
      </xsl:call-template>
    </xsl:if>
  </xsl:template>

  <!-- Nodos comunes del CFD 2.2 y del CFDI 3.2 -->
  <xsl:template match="*[local-name() = 'Emisor']">
    <xsl:call-template name="Campos"><xsl:with-param name="lista" select="'rfc nombre'"/></xsl:call-template>
    <xsl:apply-templates select="*[local-name() = 'DomicilioFiscal' or local-name() = 'ExpedidoEn']"/>
    <xsl:for-each select="*[local-name() = 'RegimenFiscal']">
      <xsl:call-template name="Campos"><xsl:with-param name="lista" select="'Regimen'"/></xsl:call-template>
    </xsl:for-each>
  </xsl:template>
  <xsl:template match="*[local-name() = 'Receptor']">
    <xsl:call-template name="Campos"><xsl:with-param name="lista" select="'rfc nombre'"/></xsl:call-template>
    <xsl:apply-templates select="*[local-name() = 'Domicilio']"/>
  </xsl:template>
  <xsl:template match="*[local-name() = 'DomicilioFiscal' or local-name() = 'ExpedidoEn' or local-name() = 'Domicilio']">
    <xsl:call-template name="Campos"><xsl:with-param name="lista" select="'calle noExterior noInterior colonia localidad referencia municipio estado pais codigoPostal'"/></xsl:call-template>
  </xsl:template>
  <xsl:template match="*[local-name() = 'Concepto']">
    <xsl:call-template name="Campos"><xsl:with-param name="lista" select="'cantidad unidad noIdentificacion descripcion valorUnitario importe'"/></xsl:call-template>
    <xsl:for-each select="*[local-name() = 'InformacionAduanera']">
      <xsl:call-template name="Campos"><xsl:with-param name="lista" select="'numero fecha aduana'"/></xsl:call-template>
    </xsl:for-each>
    <xsl:for-each select="*[local-name() = 'CuentaPredial']">
      <xsl:call-template name="Campos"><xsl:with-param name="lista" select="'numero'"/></xsl:call-template>
    </xsl:for-each>
  </xsl:template>
  <xsl:template match="*[local-name() = 'Impuestos']">
    <xsl:for-each select="*[local-name() = 'Retenciones']/*">
      <xsl:call-template name="Campos"><xsl:with-param name="lista" select="'impuesto importe'"/></xsl:call-template>
    </xsl:for-each>
    <xsl:call-template name="Campos"><xsl:with-param name="lista" select="'totalImpuestosRetenidos'"/></xsl:call-template>
    <xsl:for-each select="*[local-name() = 'Traslados']/*">
      <xsl:call-template name="Campos"><xsl:with-param name="lista" select="'impuesto tasa importe'"/></xsl:call-template>
    </xsl:for-each>
    <xsl:call-template name="Campos"><xsl:with-param name="lista" select="'totalImpuestosTrasladados'"/></xsl:call-template>
  </xsl:template>
  <!-- Un complemento sin hoja propia no aporta campos a la cadena -->
  <xsl:template match="*"/>
</xsl:stylesheet>
