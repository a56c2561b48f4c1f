/*
 * Names the two byte orders, little-endian and big-endian.
 */
namespace CALDERIX.Fishbowl.Client.Common
{
    public enum Endianness
    {
        LittleEndian,
        BigEndian
    }
}
