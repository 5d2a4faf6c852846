Option Strict Off
Option Explicit On

Imports System

Namespace ObtevioWS

    ''' <summary>
    ''' Each completion delegate takes the sender and an args object of the *CompletedEventArgs type
    ''' named after the same web call, so a subscriber reads the outcome of an asynchronous call
    ''' from e, not from a return value.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub ElozetesCompletedEventHandler(ByVal sender As Object, ByVal e As ElozetesCompletedEventArgs)

    ''' <summary>
    ''' Raised when a Kotvenyesit call made asynchronously finishes. Code that needs the policy
    ''' waits for this event rather than for the method that started the call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub KotvenyesitCompletedEventHandler(ByVal sender As Object, ByVal e As KotvenyesitCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub NetAjanlatCompletedEventHandler(ByVal sender As Object, ByVal e As NetAjanlatCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub NetBiztositottCompletedEventHandler(ByVal sender As Object, ByVal e As NetBiztositottCompletedEventArgs)

    ''' <summary>
    ''' The Teszt call's completion has its own delegate and args type, like every other call, so
    ''' handlers for different calls cannot be swapped by mistake.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub TesztCompletedEventHandler(ByVal sender As Object, ByVal e As TesztCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub Modozatok_LetoltesCompletedEventHandler(ByVal sender As Object, ByVal e As Modozatok_LetoltesCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub AlModozat_LetoltesCompletedEventHandler(ByVal sender As Object, ByVal e As AlModozat_LetoltesCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub Igazolvany_LetoltesCompletedEventHandler(ByVal sender As Object, ByVal e As Igazolvany_LetoltesCompletedEventArgs)

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub SzerzTipus_LetoltesCompletedEventHandler(ByVal sender As Object, ByVal e As SzerzTipus_LetoltesCompletedEventArgs)

    ''' <summary>
    ''' Ajanlat and NetAjanlat are separate calls, each with its own delegate and args type. A
    ''' handler written for one does not fit the other's event.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub AjanlatCompletedEventHandler(ByVal sender As Object, ByVal e As AjanlatCompletedEventArgs)

    ''' <summary>
    ''' Menesztes ends the list. Adding a call means adding a delegate of this shape with its
    ''' matching args type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.2053.0")>  _
    Public Delegate Sub MenesztesCompletedEventHandler(ByVal sender As Object, ByVal e As MenesztesCompletedEventArgs)

End Namespace
