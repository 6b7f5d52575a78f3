' The stand-in server: one ASP.NET Core program that stands in for the company's SOAP web services
' (each one in its own file of this folder, with its data in Datos\), listening on 127.0.0.1.
Imports Microsoft.AspNetCore.Builder
Imports Microsoft.AspNetCore.Http
Imports Microsoft.Extensions.DependencyInjection
Imports SoapCore

Module Program

    ''' <summary>The folder of the data files the services load at start.</summary>
    Public ReadOnly Property CarpetaDatos As String = IO.Path.Combine(AppContext.BaseDirectory, "Datos")

    ''' <summary>The data a service keeps in memory, read from its file in Datos\.</summary>
    Public Function CargaDatos(Of T)(archivo As String) As T
        Using f = IO.File.OpenRead(IO.Path.Combine(CarpetaDatos, archivo))
            Return CType(New Xml.Serialization.XmlSerializer(GetType(T)).Deserialize(f), T)
        End Using
    End Function

    Sub Main(args As String())
        Dim builder = WebApplication.CreateBuilder(args)
        builder.Services.AddSoapCore()
        ' Services: builder.Services.AddSingleton(Of IServicio, Servicio)() for each one.
        builder.Services.AddSingleton(Of IwsLanbeTo, wsLanbeToStandIn)()
        builder.Services.AddSingleton(Of wsFactura.IwsFactura, wsFactura.ServicioFactura)()
        builder.Services.AddSingleton(Of wsMonitorInternet.IService1, wsMonitorInternet.Service1StandIn)()
        builder.Services.AddSingleton(Of wsWelridor.IService1, wsWelridor.Service1StandIn)()
        builder.Services.AddSingleton(Of wsAntilavado.IwsAntilavado, wsAntilavado.wsAntilavadoStandIn)()
        builder.Services.AddSingleton(Of wsFidelidad.IwsFidelidad, wsFidelidad.ServicioFidelidad)()
        builder.Services.AddSingleton(Of wsCreditos.IwsCreditos, wsCreditos.ServicioCreditos)()
        Dim app = builder.Build()
        Dim ab = CType(app, IApplicationBuilder)
        ' Endpoints: ab.UseSoapEndpoint(Of IServicio)("/path/x.asmx", New SoapEncoderOptions(), SoapSerializer.XmlSerializer)
        ab.UseSoapEndpoint(Of IwsLanbeTo)("/wsLanbeTo/wsLanbeto.asmx", New SoapEncoderOptions(), SoapSerializer.XmlSerializer)
        ab.UseSoapEndpoint(Of wsFactura.IwsFactura)("/FacturacionServices/wsFacturacion.asmx", New SoapEncoderOptions(), SoapSerializer.XmlSerializer)
        ab.UseSoapEndpoint(Of wsMonitorInternet.IService1)("/wsMonitorInternet/Service1.asmx", New SoapEncoderOptions(), SoapSerializer.XmlSerializer)
        ab.UseSoapEndpoint(Of wsWelridor.IService1)("/wsWelridor/Service1.asmx", New SoapEncoderOptions(), SoapSerializer.XmlSerializer)
        ab.UseSoapEndpoint(Of wsAntilavado.IwsAntilavado)("/AntilavadoServices/wsAntilavado.asmx", New SoapEncoderOptions(), SoapSerializer.XmlSerializer)
        app.MapGet("/CFDPortalWs/getDocumento", New Func(Of String, String, String, String, IResult)(AddressOf wsWelridor.PortalDocumentos.getDocumento))
        ab.UseSoapEndpoint(Of wsFidelidad.IwsFidelidad)("/FidelidadServices/wsFidelidad.asmx", New SoapEncoderOptions(), SoapSerializer.XmlSerializer)
        ab.UseSoapEndpoint(Of wsCreditos.IwsCreditos)("/wsCreditos/wsCreditos.asmx", New SoapEncoderOptions(), SoapSerializer.XmlSerializer)
        ' wsLanbeTo's update files (its download route), from Datos\Actualizaciones
        ab.UseStaticFiles(New StaticFileOptions With {.FileProvider = New Microsoft.Extensions.FileProviders.PhysicalFileProvider(IO.Path.Combine(CarpetaDatos, "Actualizaciones")), .RequestPath = "/Actualizaciones", .ServeUnknownFileTypes = True})
        app.MapGet("/", Function() "StandIn")
        app.Run()
    End Sub

End Module
