/*
 * Defines string markers for the disabled and indeterminate progress states.
 */
namespace PolarityTor
{
    public class Constants
    {
        public const string PROGRESS_DISABLED = "DISABLED";
        public const string PROGRESS_INDETERMINATE = "INDETERMINATE";
    }
}
