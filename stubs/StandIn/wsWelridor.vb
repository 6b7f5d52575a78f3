' Stands in for the collections SOAP service wsWelridor (Service1, /wsWelridor/Service1.asmx) that 007 MellaLin
' calls, and for the document portal's getDocumento (/CFDPortalWs/getDocumento) that hands out the XML and PDF
' of a credit note. Written from 007's calls (Usr_EXCC2130, usrEXCC2020, ModGlobal's Busca*); the data (zones
' with their note series and issuer RFC, customers, branches, note types, invoices, collections, notes) is
' loaded from Datos\wsWelridor.xml and kept in memory: saved notes and movements are seen by the next query,
' and a note is in the portal once its document is generated. The result types are 007's (linked).
Imports System.ServiceModel
Imports System.Xml.Serialization
Imports Microsoft.AspNetCore.Http

Namespace wsWelridor

    <ServiceContract(Namespace:="http://tempuri.org/")>
    Public Interface IService1
        <OperationContract> Function qryEXCC2130_Sel_Poliza(intzona As Integer, intempresa As Integer, intestacion As Integer, fecha_inicial As Date, fecha_final As Date, nombreEstacion As String) As clsqryEXCC2130_Sel_Poliza()
        <OperationContract> Function qryEXCC2020_LetraFolio_NotaCredito(intzona As Integer) As clsqryEXCC2020_LetraFolio_NotaCredito()
        <OperationContract> Function qryEXCC2020_ValidacionRegistro(intzona As Integer, strLetraFolio As String, dblNota As String, intEstacion As String) As clsqryEXCC2020_ValidacionRegistro()
        <OperationContract> Function qryEXCC2020_FacturasEnc(intzona As Integer, strLetrafolio As String, dblFactura As String, lngCliente As Integer, intArea As Integer, intDepto As Integer) As clsqryEXCC2020_FacturasEnc()
        <OperationContract> Function qryEXCC2020_ConsultaclienteXNombre(intzona As Integer, strNombre As String) As clsqryEXCC2020_Consultacliente()
        <OperationContract> Function qryEXCC2020_ConsultaFilial(intzona As Integer, lngCliente As String, intDepto As String, intArea As String) As clsqryEXCC2020_ConsultaFilial()
        <OperationContract> Function qryEXCC2020_ConsultaTipoNota(intzona As Integer, intNota As Integer) As clsqryEXCC2020_ConsultaTipoNota()
        <OperationContract> Function qryEXCC2020_ConsultaNotas(intzona As Integer, lngcliente As String, strLetrafolio As String, dblNota As String) As clsqryEXCC2020_NotasCredito()
        <OperationContract> Function qryEXCC2020_GuardaEncabezado(intZona As Integer, dblNota As Integer, intEstacion As Integer, lngCliente As Integer, intArea As Integer, intDepto As Integer, dblFactura As Integer, datFecha As Date, intTipoNota As Integer, strConcepto As String, dblSubtotal As Decimal, dblIVANota As Decimal, dblMontoNota As Decimal, strCantidadLetra As String, strUsuario As String, strMaquina As String, TipoCte As Integer, strLetraFactura As String, strNoEntrada As String) As clsqryEXCC2020_ValidacionRegistro()
        <OperationContract> Function qryEXCC2020_GuardaDetalle(intZona As Integer, dblNota As Integer, intEstacion As Integer, intTipoNota As Integer, intPartida As Integer, dblCantidad As Integer, intProducto As Integer, dblPrecio As Double, dblPtajeIVA As Double, dblMontoIVA As Double, strLF As String, dblFactura As Double) As clsqryEXCC2020_ValidacionRegistro()
        <OperationContract> Function qryEXCC2020_GuardaMovimientosDetalle(intZona As Integer, consec As Double, par As Integer, emp As Integer, est As Integer, cte As Integer, area As Integer, dep As Integer, cyc As String, monto As Decimal, fecha As Date, numdocto As Double, moneda As Integer, banco As String, ref As String, letrafolio As String, fact As Integer, tc As Double, car As String, tipod As String, strUsuario As String, strMAquina As String) As clsqryEXCC2020_ValidacionRegistro()
        <OperationContract> Function qryEXCC2020_Layout_NotasCred(intZona As Integer, dblNota As Double, Serie As String, intEstacion As Integer) As clsqryEXCC2020_ValidacionRegistro()
    End Interface

    ''' <summary>The contents of Datos\wsWelridor.xml.</summary>
    <XmlRoot("wsWelridor")>
    Public Class DatosWelridor
        Public Zonas As New List(Of Zona)
        Public Clientes As New List(Of ClienteW)
        Public Filiales As New List(Of FilialW)
        Public TiposNota As New List(Of TipoNotaW)
        Public Facturas As New List(Of FacturaW)
        Public Cobranza As New List(Of MovimientoW)
        Public Notas As New List(Of NotaW)
    End Class

    Public Class Zona
        Public Zona As Integer
        Public SerieNotas As String
        Public RFCEmisor As String
    End Class
    Public Class ClienteW
        Public Zona As Integer
        Public lngCliente As Integer
        Public strNombre As String
    End Class
    Public Class FilialW
        Public Zona As Integer
        Public lngCliente As Integer
        Public intDepto As Integer
        Public strDepartamento As String
        Public intArea As Integer
        Public strArea As String
    End Class
    Public Class TipoNotaW
        Public intTipoNota As Integer
        Public strTipoNota As String
    End Class
    Public Class FacturaW
        Public Zona As Integer
        Public lngCliente As Integer
        Public strLetraFolio As String
        Public dblFactura As Double
        Public datFecha As Date
        Public dblTotal As Decimal
        Public dblSaldo As Decimal
    End Class
    ''' <summary>A line of the collection policy of a station.</summary>
    Public Class MovimientoW
        Public Zona As Integer
        Public intEstacion As Integer
        Public datFecha As Date
        Public strCuenta As String
        Public strConcepto As String
        Public strReferencia As String
        Public dblCargo As Decimal
        Public dblAbono As Decimal
    End Class
    Public Class NotaW
        Public Zona As Integer
        Public strLetraFolio As String
        Public dblNota As Double
        Public intEstacion As Integer
        Public lngCliente As Integer
        Public datFecha As Date
        Public intTipoNota As Integer
        Public strConcepto As String
        Public strLetraFactura As String
        Public dblFactura As Double
        Public dblSubtotal As Decimal
        Public dblIVANota As Decimal
        Public dblMontoNota As Decimal
        Public Partidas As Integer
        Public Generada As Boolean
    End Class

    Public Class Service1StandIn
        Implements IService1

        ''' <summary>Shared with the portal (PortalDocumentos), which serves the generated notes.</summary>
        Friend Shared ReadOnly D As DatosWelridor = Cargar()
        Friend Shared ReadOnly Candado As New Object

        Private Shared Function Cargar() As DatosWelridor
            Return Program.CargaDatos(Of DatosWelridor)("wsWelridor.xml")
        End Function

        Private Shared Function Resultado(registros As Integer, Optional mensaje As String = "") As clsqryEXCC2020_ValidacionRegistro()
            Return {New clsqryEXCC2020_ValidacionRegistro With {.intRegistros = registros, .strMensaje = mensaje}}
        End Function

        Private Shared Function Serie(zona As Integer) As String
            Return D.Zonas.Where(Function(z) z.Zona = zona).Select(Function(z) z.SerieNotas).FirstOrDefault()
        End Function

        Public Function qryEXCC2130_Sel_Poliza(intzona As Integer, intempresa As Integer, intestacion As Integer, fecha_inicial As Date, fecha_final As Date, nombreEstacion As String) As clsqryEXCC2130_Sel_Poliza() Implements IService1.qryEXCC2130_Sel_Poliza
            SyncLock Candado
                Return D.Cobranza.Where(Function(m) m.Zona = intzona AndAlso m.intEstacion = intestacion AndAlso m.datFecha.Date >= fecha_inicial.Date AndAlso m.datFecha.Date <= fecha_final.Date).
                    OrderBy(Function(m) m.datFecha).
                    Select(Function(m) New clsqryEXCC2130_Sel_Poliza With {.datFecha = m.datFecha, .strCuenta = m.strCuenta, .strConcepto = m.strConcepto, .strReferencia = m.strReferencia, .dblCargo = m.dblCargo, .dblAbono = m.dblAbono}).ToArray()
            End SyncLock
        End Function

        ''' <summary>The zone's note series and its last folio (0 without notes).</summary>
        Public Function qryEXCC2020_LetraFolio_NotaCredito(intzona As Integer) As clsqryEXCC2020_LetraFolio_NotaCredito() Implements IService1.qryEXCC2020_LetraFolio_NotaCredito
            SyncLock Candado
                Dim s = Serie(intzona)
                If s Is Nothing Then Return {}
                Dim ultimo = D.Notas.Where(Function(n) n.Zona = intzona AndAlso n.strLetraFolio = s).Select(Function(n) n.dblNota).DefaultIfEmpty(0).Max()
                Return {New clsqryEXCC2020_LetraFolio_NotaCredito With {.strLetraFolio = s, .dblFolio = ultimo}}
            End SyncLock
        End Function

        Public Function qryEXCC2020_ValidacionRegistro(intzona As Integer, strLetraFolio As String, dblNota As String, intEstacion As String) As clsqryEXCC2020_ValidacionRegistro() Implements IService1.qryEXCC2020_ValidacionRegistro
            SyncLock Candado
                Return Resultado(D.Notas.Where(Function(n) n.Zona = intzona AndAlso n.strLetraFolio = strLetraFolio AndAlso n.dblNota = Val(dblNota)).Count())
            End SyncLock
        End Function

        Public Function qryEXCC2020_FacturasEnc(intzona As Integer, strLetrafolio As String, dblFactura As String, lngCliente As Integer, intArea As Integer, intDepto As Integer) As clsqryEXCC2020_FacturasEnc() Implements IService1.qryEXCC2020_FacturasEnc
            SyncLock Candado
                Return D.Facturas.Where(Function(f) f.Zona = intzona AndAlso String.Equals(f.strLetraFolio, strLetrafolio, StringComparison.OrdinalIgnoreCase) AndAlso f.dblFactura = Val(dblFactura) AndAlso f.lngCliente = lngCliente).
                    Select(Function(f) New clsqryEXCC2020_FacturasEnc With {.strLetraFolio = f.strLetraFolio, .dblFactura = f.dblFactura, .datFecha = f.datFecha, .dblTotal = f.dblTotal, .dblSaldo = f.dblSaldo}).ToArray()
            End SyncLock
        End Function

        Public Function qryEXCC2020_ConsultaclienteXNombre(intzona As Integer, strNombre As String) As clsqryEXCC2020_Consultacliente() Implements IService1.qryEXCC2020_ConsultaclienteXNombre
            SyncLock Candado
                Return D.Clientes.Where(Function(c) c.Zona = intzona AndAlso c.strNombre.Contains(If(strNombre, ""), StringComparison.OrdinalIgnoreCase)).
                    Select(Function(c) New clsqryEXCC2020_Consultacliente With {.lngCliente = c.lngCliente, .strNombre = c.strNombre}).ToArray()
            End SyncLock
        End Function

        ''' <summary>The customer's branches; intDepto / intArea 0 = all.</summary>
        Public Function qryEXCC2020_ConsultaFilial(intzona As Integer, lngCliente As String, intDepto As String, intArea As String) As clsqryEXCC2020_ConsultaFilial() Implements IService1.qryEXCC2020_ConsultaFilial
            SyncLock Candado
                Return D.Filiales.Where(Function(f) f.Zona = intzona AndAlso f.lngCliente = Val(lngCliente) AndAlso (Val(intDepto) = 0 OrElse f.intDepto = Val(intDepto)) AndAlso (Val(intArea) = 0 OrElse f.intArea = Val(intArea))).
                    Select(Function(f) New clsqryEXCC2020_ConsultaFilial With {.intDepto = f.intDepto, .strDepartamento = f.strDepartamento, .intArea = f.intArea, .strArea = f.strArea}).ToArray()
            End SyncLock
        End Function

        ''' <summary>The note types; intNota 0 = all.</summary>
        Public Function qryEXCC2020_ConsultaTipoNota(intzona As Integer, intNota As Integer) As clsqryEXCC2020_ConsultaTipoNota() Implements IService1.qryEXCC2020_ConsultaTipoNota
            Return D.TiposNota.Where(Function(t) intNota = 0 OrElse t.intTipoNota = intNota).Select(Function(t) New clsqryEXCC2020_ConsultaTipoNota With {.intTipoNota = t.intTipoNota, .strTipoNota = t.strTipoNota}).ToArray()
        End Function

        ''' <summary>The customer's notes in the series; dblNota "" = all, else that number.</summary>
        Public Function qryEXCC2020_ConsultaNotas(intzona As Integer, lngcliente As String, strLetrafolio As String, dblNota As String) As clsqryEXCC2020_NotasCredito() Implements IService1.qryEXCC2020_ConsultaNotas
            SyncLock Candado
                Return D.Notas.Where(Function(n) n.Zona = intzona AndAlso n.lngCliente = Val(lngcliente) AndAlso n.strLetraFolio = strLetrafolio AndAlso (String.IsNullOrWhiteSpace(dblNota) OrElse n.dblNota = Val(dblNota))).
                    Select(Function(n) New clsqryEXCC2020_NotasCredito With {.strLetraFolio = n.strLetraFolio, .dblNota = n.dblNota, .datFecha = n.datFecha, .dblMontoNota = n.dblMontoNota}).ToArray()
            End SyncLock
        End Function

        ''' <summary>Adds the note (in the zone's series) unless that folio exists.</summary>
        Public Function qryEXCC2020_GuardaEncabezado(intZona As Integer, dblNota As Integer, intEstacion As Integer, lngCliente As Integer, intArea As Integer, intDepto As Integer, dblFactura As Integer, datFecha As Date, intTipoNota As Integer, strConcepto As String, dblSubtotal As Decimal, dblIVANota As Decimal, dblMontoNota As Decimal, strCantidadLetra As String, strUsuario As String, strMaquina As String, TipoCte As Integer, strLetraFactura As String, strNoEntrada As String) As clsqryEXCC2020_ValidacionRegistro() Implements IService1.qryEXCC2020_GuardaEncabezado
            SyncLock Candado
                Dim s = Serie(intZona)
                If s Is Nothing Then Return Resultado(0, "Zona sin serie de notas")
                If D.Notas.Any(Function(n) n.Zona = intZona AndAlso n.strLetraFolio = s AndAlso n.dblNota = dblNota) Then Return Resultado(0, "La nota ya existe")
                D.Notas.Add(New NotaW With {.Zona = intZona, .strLetraFolio = s, .dblNota = dblNota, .intEstacion = intEstacion, .lngCliente = lngCliente, .datFecha = datFecha, .intTipoNota = intTipoNota, .strConcepto = strConcepto,
                                            .strLetraFactura = strLetraFactura, .dblFactura = dblFactura, .dblSubtotal = dblSubtotal, .dblIVANota = dblIVANota, .dblMontoNota = dblMontoNota})
                Return Resultado(1)
            End SyncLock
        End Function

        Private Shared Function Nota(zona As Integer, folio As Double) As NotaW
            Dim s = Serie(zona)
            Return D.Notas.FirstOrDefault(Function(n) n.Zona = zona AndAlso n.strLetraFolio = s AndAlso n.dblNota = folio)
        End Function

        Public Function qryEXCC2020_GuardaDetalle(intZona As Integer, dblNota As Integer, intEstacion As Integer, intTipoNota As Integer, intPartida As Integer, dblCantidad As Integer, intProducto As Integer, dblPrecio As Double, dblPtajeIVA As Double, dblMontoIVA As Double, strLF As String, dblFactura As Double) As clsqryEXCC2020_ValidacionRegistro() Implements IService1.qryEXCC2020_GuardaDetalle
            SyncLock Candado
                Dim n = Nota(intZona, dblNota)
                If n Is Nothing Then Return Resultado(0, "No existe el encabezado")
                n.Partidas += 1
                Return Resultado(1)
            End SyncLock
        End Function

        ''' <summary>The note's credit to the invoice: lowers its balance and adds a line to the station's policy.</summary>
        Public Function qryEXCC2020_GuardaMovimientosDetalle(intZona As Integer, consec As Double, par As Integer, emp As Integer, est As Integer, cte As Integer, area As Integer, dep As Integer, cyc As String, monto As Decimal, fecha As Date, numdocto As Double, moneda As Integer, banco As String, ref As String, letrafolio As String, fact As Integer, tc As Double, car As String, tipod As String, strUsuario As String, strMAquina As String) As clsqryEXCC2020_ValidacionRegistro() Implements IService1.qryEXCC2020_GuardaMovimientosDetalle
            SyncLock Candado
                Dim f = D.Facturas.FirstOrDefault(Function(x) x.Zona = intZona AndAlso x.lngCliente = cte AndAlso String.Equals(x.strLetraFolio, letrafolio, StringComparison.OrdinalIgnoreCase) AndAlso x.dblFactura = fact)
                If f Is Nothing Then Return Resultado(0, "No existe la factura")
                If monto > f.dblSaldo Then Return Resultado(0, "El monto excede el saldo")
                f.dblSaldo -= monto
                D.Cobranza.Add(New MovimientoW With {.Zona = intZona, .intEstacion = est, .datFecha = fecha, .strCuenta = "Notas de credito", .strConcepto = "Nota " & tipod & "-" & numdocto & " cliente " & cte,
                                                     .strReferencia = letrafolio & "-" & fact, .dblAbono = monto})
                Return Resultado(1)
            End SyncLock
        End Function

        ''' <summary>Generates the note's document: from now on the portal serves its XML and PDF.</summary>
        Public Function qryEXCC2020_Layout_NotasCred(intZona As Integer, dblNota As Double, Serie As String, intEstacion As Integer) As clsqryEXCC2020_ValidacionRegistro() Implements IService1.qryEXCC2020_Layout_NotasCred
            SyncLock Candado
                Dim n = D.Notas.FirstOrDefault(Function(x) x.Zona = intZona AndAlso x.strLetraFolio = Serie AndAlso x.dblNota = dblNota)
                If n Is Nothing OrElse n.Partidas = 0 Then Return Resultado(0, "Nota sin encabezado o detalle")
                n.Generada = True
                Return Resultado(1)
            End SyncLock
        End Function
    End Class

End Namespace
