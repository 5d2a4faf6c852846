namespace ReservationInterface
{
    /// <summary>
    /// What the import logs; each value is the event id written to the log table.
    /// </summary>
    public enum ReservationInterfaceEventType
    {
        NewReservationFromWebIntegration = 301,
        ModifyReservationFromWebIntegration = 302,
        ReservationError = 303,
        CashReceiptImportSuccess = 311,
        CashReceiptImportError = 312,
        CashReceiptExportSuccess = 313
    }
}
