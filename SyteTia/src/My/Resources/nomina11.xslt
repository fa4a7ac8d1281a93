<?xml version="1.0" encoding="UTF-8"?>
<!-- Campos del complemento de nomina 1.1 en la cadena original -->
<xsl:stylesheet version="1.0" xmlns:xsl="http://www.w3.org/1999/XSL/Transform" xmlns:nomina="http://www.sat.gob.mx/nomina">
  <xsl:template match="nomina:Nomina">
    <xsl:call-template name="Campos"><xsl:with-param name="lista" select="'Version RegistroPatronal NumEmpleado CURP TipoRegimen NumSeguridadSocial FechaPago FechaInicialPago FechaFinalPago NumDiasPagados Departamento CLABE Banco FechaInicioRelLaboral Antiguedad Puesto TipoContrato TipoJornada PeriodicidadPago SalarioBaseCotApor RiesgoPuesto SalarioDiarioIntegrado'"/></xsl:call-template>
    <xsl:for-each select="nomina:Percepciones | nomina:Deducciones">
      <xsl:call-template name="Campos"><xsl:with-param name="lista" select="'TotalGravado TotalExento'"/></xsl:call-template>
      <xsl:for-each select="*">
        <xsl:call-template name="Campos"><xsl:with-param name="lista" select="'TipoPercepcion TipoDeduccion Clave Concepto ImporteGravado ImporteExento'"/></xsl:call-template>
      </xsl:for-each>
    </xsl:for-each>
    <xsl:for-each select="nomina:Incapacidades/*">
      <xsl:call-template name="Campos"><xsl:with-param name="lista" select="'DiasIncapacidad TipoIncapacidad Descuento'"/></xsl:call-template>
    </xsl:for-each>
    <xsl:for-each select="nomina:HorasExtras/*">
      <xsl:call-template name="Campos"><xsl:with-param name="lista" select="'Dias TipoHoras HorasExtra ImportePagado'"/></xsl:call-template>
    </xsl:for-each>
  </xsl:template>
</xsl:stylesheet>
