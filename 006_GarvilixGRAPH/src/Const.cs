/*
 * Holds fixed strings for Microsoft Graph calls: API roots, OAuth grant types and scopes,
 * extended-property identifiers and OData $filter expressions, plus helpers that build category
 * and per-appointment filters.
 */
using System;

namespace Garvilix.GRAPH
{
    public class Const
    {
        public const String GraphV1Url = "https://graph.microsoft.com/v1.0";
        public const String GraphBetaUrl = "https://graph.microsoft.com/beta";
        public const String GraphBaseUrl = "https://graph.microsoft.com";

        public class GrantTypes
        {
            public const String GrantTypeClientCredentials = "client_credentials";
            public const String GrantTypeAuthCode = "authorization_code";
            public const String GrantTypeRefreshToken = "refresh_token";
        }

        public class Scopes
        {
            public const String ScopeOutlook = "https://outlook.office365.com/.default";
            public const String ScopeGraph = "https://graph.microsoft.com/.default";
            /// <summary>
            /// Adds offline_access to the Graph default scope, which asks the token endpoint to
            /// return a refresh token as well.
            /// </summary>
            public const String ScopeGraphWithRefreshToken = "https://graph.microsoft.com/.default offline_access";
        }

        public class ExtendedProperties
        {
            public const String BillingInfo = "String {00062008-0000-0000-c000-000000000046} Id 0x8535";
            public const String PercentComplete = "Double {00062003-0000-0000-C000-000000000046} Id 0x8102";
            public const String ActualWork = "Integer {00062003-0000-0000-C000-000000000046} Id 0x8110";
            public const String TotalWork = "Integer {00062003-0000-0000-C000-000000000046} Id 0x8111";
            public const String Location = "String {00062002-0000-0000-C000-000000000046} Id 0x8208";
            /// <summary>
            /// Both Any clauses must hold: the item needs the BillingInfo property with a value
            /// that is neither null nor empty.
            /// </summary>
            public const String WithBillingInfoFilter = "(singleValueExtendedProperties/Any(ep: ep/id eq 'String {00062008-0000-0000-c000-000000000046} Id 0x8535' and ep/value ne null) and singleValueExtendedProperties/Any(ep: ep/id eq 'String {00062008-0000-0000-c000-000000000046} Id 0x8535' and ep/value ne ''))";
            /// <summary>
            /// Matches a null or empty BillingInfo; an item lacking the property satisfies neither
            /// Any, so neither filter matches it.
            /// </summary>
            public const String WithoutBillingInfoFilter = "(singleValueExtendedProperties/Any(ep: ep/id eq 'String {00062008-0000-0000-c000-000000000046} Id 0x8535' and ep/value eq null) or singleValueExtendedProperties/Any(ep: ep/id eq 'String {00062008-0000-0000-c000-000000000046} Id 0x8535' and ep/value eq ''))";

            public static String WithCategoryFilter(String category)
            {

                // Spaces in the expression are written as '+', as in a URL query; for the category
                // Team's the result is categories/any(a:a+eq+'Team''s'), and a null category gives
                // an empty literal ''.
                return "categories/any(a:a+eq+'" + EscapeLiteral(category) + "')";
            }
            public static String WithoutCategoryFilter(String category)
            {
                return "categories/any(a:a+ne+'" + EscapeLiteral(category) + "')";
            }

            public static String WithBillingInfoFilterForAppointment(Guid appId)
            {
                // Braces around the GUID are doubled because string.Format would read single ones
                // as placeholders; appId prints in the default hyphenated form.
                return string.Format("singleValueExtendedProperties/Any(ep: ep/id eq 'String {{00062008-0000-0000-c000-000000000046}} Id 0x8535' and ep/value eq '{0}')", appId);
            }

            private static String EscapeLiteral(String value)
            {
                return value == null ? null : value.Replace("'", "''");
            }

        }

        public class Extensions
        {
            public const String GarvilixId = "Com.Garvilix.GarvilixId";
        }
    }
}
