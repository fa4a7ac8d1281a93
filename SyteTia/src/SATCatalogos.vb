' Nests the Bancos enumeration inside SATCatalogos and gives each bank name a fixed integer code.
' The codes are set one by one and leave gaps, so an enum value converts to exactly its listed
' code and back again.
Imports System.Xml.Serialization

    ''' <summary>
    ''' Clase que solo sirve para agrupar los diferentes catalogos del sat
    ''' </summary>
Public Class SATCatalogos
    ''' <summary>
    ''' Enumeracion para listar los bancos mexicanos.
    ''' </summary>
    Public Enum Bancos As Integer
            ''' <summary>
            ''' Each value is assigned explicitly and the numbers skip, so a new bank must be given
            ''' its exact code. VB still allows any Integer to be cast to Bancos, including codes
            ''' not listed.
            ''' </summary>
            BANAMEX = 2
            BANCOMEXT = 6
            BANOBRAS = 9
            ''' <summary>
            ''' Enum.ToString returns the identifier with its underscores, for example
            ''' BBVA_BANCOMER. Any other text has to be produced by the caller.
            ''' </summary>
            BBVA_BANCOMER = 12
            SANTANDER = 14
            BANJERCITO = 19
            HSBC = 21 'Enviar HSBC (si es hsbc violeta anteponer "HSBC VIOLETA")
            BAJIO = 30
            IXE = 32
            INBURSA = 36
            INTERACCIONES = 37
            MIFEL = 42
            SCOTIABANK = 44
            BANREGIO = 58
            INVEX = 59
            BANSI = 60
            AFIRME = 62
            BANORTE = 72 'Enviar: BANORTE(en caso deser BANORTE IXE ingresar "BANORTE/IXE")()
            THE_ROYAL_BANK = 102
            AMERICAN_EXPRESS = 103
            BAMSA = 106
            TOKYO = 108
            JP_MORGAN = 110
            BMONEX = 112
            VE_POR_MAS = 113
            ING = 116
            DEUTSCHE = 124
            CREDIT_SUISSE = 126
            AZTECA = 127
            AUTOFIN = 128
            BARCLAYS = 129
            COMPARTAMOS = 130
            BANCO_FAMSA = 131
            BMULTIVA = 132
            ACTINVER = 133
            WAL_MART = 134
            NAFIN = 135
            INTERBANCO = 136
            BANCOPPEL = 137
            ABC_CAPITAL = 138
            UBS_BANK = 139
            CONSUBANCO = 140
            VOLKSWAGEN = 141
            CIBANCO = 143
            BBASE = 145
            BANSEFI = 166
            HIPOTECARIA_FEDERAL = 168
            ''' <summary>
            ''' Codes from 600 up form a separate range after the 100s.
            ''' </summary>
            MONEXCB = 600
            GBM = 601
            MASAR = 602
            VALUE = 605
            ESTRUCTURADORES = 606
            TIBER = 607
            VECTOR = 608
            B_AND_B = 610
            ACCIVAL = 614
            MERRILL_LYNCH = 615
            FINAMEX = 616
            VALMEX = 617
            UNICA = 618
            MAPFRE = 619
            PROFUTURO = 620
            CB_ACTINVER = 621
            OACTIN = 622
            SKANDIA_VIDA = 623
            CBDEUTSCHE = 626
            ZURICH = 627
            ZURICHVI = 628
            SU_CASITA = 629
            CB_INTERCAM = 630
            CI_BOLSA = 631
            BULLTICK_CB = 632
            STERLING = 633
            FINCOMUN = 634
            HDI_SEGUROS = 636
            ORDER = 637
            AKALA = 638
            CB_JPMORGAN = 640
            REFORMA = 642
            STP = 646
            TELECOMM = 647
            EVERCORE = 648
            SKANDIA_OPERADORA_DE_FONDOS = 649
            SEGMTY = 651
            ASEA = 652
            KUSPIT = 653
            SOFIEXPRESS = 655
            UNAGRA = 656
            OPCIONES_EMPRESARIALES_DEL_NOROESTE = 659
            CLS = 901
            INDEVAL = 902
            ''' <summary>
            ''' LIBERTAD is declared after 902, but its value is 670. Enum.GetValues and GetNames
            ''' sort members by value, so it comes before CLS and INDEVAL in those listings.
            ''' </summary>
            LIBERTAD = 670
    End Enum


    End Class
