using CsvHelper.Configuration;

namespace CALDERIX.Fishbowl.Client.Import.Common
{
    public static class MemberMapExtensions
    {
        /// <summary>
        /// The opposite of CsvHelper's Optional(): the column must be present when a file is read.
        /// </summary>
        public static MemberMap<TClass, TMember> Required<TClass, TMember>(this MemberMap<TClass, TMember> map)
        {
            map.Data.IsOptional = false;
            return map;
        }
    }
}
