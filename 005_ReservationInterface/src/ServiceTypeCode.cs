/*
 * Holds the service type codes "1" through "9" as public static string fields rather than
 * constants.
 */
namespace ReservationInterface
{
    public  class ServiceTypeCode
    {
        public ServiceTypeCode() 
        {
        }
        public static string PackageoutsideEU = "1";
        public static string PackageinsideEU = "2";
        public static string Planeticketandtax = "3";
        public static string AccomodationoutsideEU = "4";
        public static string AccomodationinsideEU = "5";
        public static string TAXforairticket = "6";
        public static string Travelinsurance = "7";
        public static string Cancellationinsurance = "8";
        public static string Other = "9";
    }

}
