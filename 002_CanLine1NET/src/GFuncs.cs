using System;
using System.Text;

/// <summary>
/// Контейнер для глобальных функций
/// </summary>
static class GFuncs
{
	/// <summary>
	/// A null, empty or out-of-range string returns def. Parsing uses the current culture.
	/// </summary>
	public static int ToIntDef(string value, int def)
	{
		int tmp;
		if (Int32.TryParse(value, out tmp))
			return tmp;
		else
			return def;
	}

	public static uint ToUInt32Def(string value, uint def)
	{
		uint tmp;
		if (UInt32.TryParse(value, out tmp))
			return tmp;
		else
			return def;
	}

	/// <summary>
	/// The decimal separator comes from the current culture, so "1.5" can fall back to def on some
	/// systems.
	/// </summary>
	public static float ToFloatDef(string value, float def)
	{
		float tmp;
		if (Single.TryParse(value, out tmp))
			return tmp;
		else
			return def;
	}

	public static double ToDoubleDef(string value, double def)
	{
		double tmp;
		if (Double.TryParse(value, out tmp))
			return tmp;
		else
			return def;
	}

	public static bool ToBoolDef(string value, bool def)
	{
		bool tmp;
		if (Boolean.TryParse(value, out tmp))
			return tmp;
		else
			return def;
	}

	public static byte ToByteDef(string value, byte def)
	{
		byte tmp;
		if (Byte.TryParse(value, out tmp))
			return tmp;
		else
			return def;
	}

	public static uint HexStrToUInt32Def(string value, uint def)
	{
		uint tmp;
		if (UInt32TryParseHex(value, out tmp))
			return tmp;
		else
			return def;
	}

	public static byte HexStrToByteDef(string value, byte def)
	{
		byte tmp;
		if (ByteTryParseHex(value, out tmp))
			return tmp;
		else
			return def;
	}

    /// <summary>
    /// Accepts only hex digits with no sign, prefix or spaces, so "0x1A" and " 1A" return false. On
    /// any failure def is left at 0.
    /// </summary>
    public static bool UInt32TryParseHex(string value, out uint def)
    {
        /// заполним def значением по умолчанию
        def = 0;
        /// определим входной параметр на null
        if (String.IsNullOrEmpty(value))
            return false;

        /// проходим по каждому символу
        foreach (char check in value)
        {
            /// если он не является 16 символом - вернём 0 и return
            if (!Uri.IsHexDigit(check))
                return false;
        }
        /// конвертируем из строки
        try
        {
            // Every character was checked as a hex digit above, so the only error left is
            // overflow. For example, "1FFFFFFFF" (nine digits) overflows and returns false.
            def = Convert.ToUInt32(value.Trim(), 16);
        }
        catch (OverflowException)
        {
            // The out value is reset so a failed parse always gives 0.
            def = 0;
            return false;
        }
        return true;
    }

    /// <summary>
    /// Same rules as UInt32TryParseHex but for one byte. "FF" gives 255, while "100" overflows and
    /// returns false with def at 0.
    /// </summary>
    public static bool ByteTryParseHex(string value, out byte def)
    {
        /// заполним def значением по умолчанию
        def = 0;
        /// определим входной параметр на null
        if (String.IsNullOrEmpty(value))
            return false;

        /// проходим по каждому символу
        foreach (char check in value)
        {
            /// если он не является 16 символом - вернём 0 и return
            if (!Uri.IsHexDigit(check))
                return false;
        }
        /// конвертируем из строки
        try
        {
            // Leading zeros are allowed, so "00FF" still fits in a byte.
            def = Convert.ToByte(value.Trim(), 16);
        }
        catch (OverflowException)
        {
            def = 0;
            return false;
        }
        return true;
    }

    /// <summary>
    /// Записывает данные 32-битного числа (4 байта) в буфер с определенного байта
    /// </summary>
    /// <param name="val"></param>
    /// <param name="buf"></param>
    /// <param name="start"></param>
    public static void UInt32ToByte(UInt32 val, byte[] buf, int start)
    {
        /// разобьём входной параметр на буфер данных
        byte[] t = BitConverter.GetBytes(val);
        /// запишем в буфер данные
        buf[start + 0] = t[0];
        // Byte order follows BitConverter, which uses the machine's endianness. On little-endian
        // hardware 0x12345678 is written as 78 56 34 12. The buffer needs start+4 bytes, and an
        // out-of-range index throws after the earlier bytes are already written.
        buf[start + 1] = t[1];
        buf[start + 2] = t[2];
        buf[start + 3] = t[3];
    }

    /// <summary>
    /// Записывает данные 16-битного числа (2 байта) в буфер с определенного байта
    /// </summary>
    /// <param name="val"></param>
    /// <param name="buf"></param>
    /// <param name="start"></param>
    public static void UInt16ToByte(UInt16 val, byte[] buf, int start)
    {
        /// разобьём входной параметр на буфер данных
        byte[] t = BitConverter.GetBytes(val);
        /// запишем в буфер данные
        buf[start + 0] = t[0];
        // On little-endian hardware 0x1234 is written as 34 12. The buffer needs start+2 bytes.
        buf[start + 1] = t[1];
    }

    /// <summary>
    /// Записывает данные 64-битного числа (8 байт) в буфер с определенного байта
    /// </summary>
    /// <param name="val"></param>
    /// <param name="buf"></param>
    /// <param name="start"></param>
    public static void UInt64ToByte(UInt64 val, byte[] buf, int start)
    {
        /// разобьём входной параметр на буфер данных
        byte[] t = BitConverter.GetBytes(val);
        /// запишем в буфер данные
        buf[start + 0] = t[0];
        // The buffer needs start+8 bytes. The low-order byte goes first on little-endian hardware.
        buf[start + 1] = t[1];
        buf[start + 2] = t[2];
        buf[start + 3] = t[3];
        buf[start + 4] = t[4];
        buf[start + 5] = t[5];
        buf[start + 6] = t[6];
        buf[start + 7] = t[7];
    }
	
}
