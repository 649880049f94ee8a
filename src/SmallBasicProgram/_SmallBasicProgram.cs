using Microsoft.SmallBasic.Library;
using Microsoft.SmallBasic.Library.Internal;
using SmallBasicEV3Extension;

/// <summary>
/// The six colour readings go in kub. Indices 0 to 2 hold port 1 for stops one to three. Indices 5,
/// 4 and 3 hold port 4 for the same stops, in that reverse order.
/// </summary>
internal sealed class _SmallBasicProgram
{
    private static Primitive speed;
    private static Primitive bc;
    private static Primitive b;
    private static Primitive c;
    private static Primitive a;
    private static Primitive grey;
    private static Primitive @true;
    private static Primitive @false;
    private static Primitive i;
    private static Primitive kub;

    internal static void _Main()
    {
        SmallBasicApplication.BeginProgram();
        speed = 30;
        bc = "BC";
        b = "B";
        c = "C";
        a = "A";
        // Threshold for line(). A reading above 15 percent counts as off the line, and 15 or less
        // counts as on it.
        grey = 15;
        @true = "True";
        @false = "False";
        Motor.Start(a, 10);
        Motor.Move(bc, speed, 100, @true);
        i = 0;
        while (true)
        {
            // Runs exactly three stops, with i at 0, 1 and 2.
            if (!Primitive.ConvertToBoolean((i <= 2)))
            {
                break;
            }

            while (true)
            {
                // Keeps following while either sensor reads above 50 percent. A stop is only
                // detected when ports 2 and 3 both read 50 or less together. This is a separate,
                // higher threshold from grey.
                if (!Primitive.ConvertToBoolean(Primitive.op_Or((Sensor.ReadPercent(3) > 50), (Sensor.ReadPercent(2) > 50))))
                {
                    break;
                }
                
                line();
            }
            Motor.Stop(a, @true);
            // Advances 40 degrees past the point where the stop was detected, so both colour
            // readings below are taken at that position.
            Motor.Move(bc, speed, 40, @true);
            kub = Primitive.SetArrayValue(Sensor.ReadRawValue(1, 0), kub, i);
            // Because of 5 - i, the third stop's port 4 reading lands in index 3 and the first
            // stop's in index 5.
            kub = Primitive.SetArrayValue(Sensor.ReadRawValue(4, 0), kub, (5 - i));
            i += 1;
        }
        LCD.Clear();
        i = 0;
        while (true)
        {
            if (!Primitive.ConvertToBoolean((i <= 2)))
            {
                break;
            }

            // Row y = 0 shows port 1 readings left to right at x = 0, 30 and 60.
            LCD.Write((i * 30), 0, Primitive.GetArrayValue(kub, i));
            i += 1;
        }
        i = 3;
        while (true)
        {
            if (!Primitive.ConvertToBoolean((i <= 5)))
            {
                break;
            }

            // Row y = 10 shows indices 3 to 5 at x = 0, 30 and 60. Given the reverse storage, port
            // 4 readings appear third stop first.
            LCD.Write(((i - 3) * 30), 10, Primitive.GetArrayValue(kub, i));
            i += 1;
        }
        // This never ends, so the screen stays up and the lines after the loop are never reached.
        while (Primitive.ConvertToBoolean(@true))
        {
        }
        TextWindow.PauseIfVisible();
        SmallBasicApplication.EndProgram();
    }
    /// <summary>
    /// Steers with ports 2 and 3 against grey. When both are above grey, or both at or below it, B
    /// and C both run at speed. When only one side is at or below grey, the motor on that side runs
    /// at 0, so the robot pivots toward the line.
    /// </summary>
    internal static void line()
    {
        if (Primitive.ConvertToBoolean((Sensor.ReadPercent(2) > grey)))
        {
            if (Primitive.ConvertToBoolean((Sensor.ReadPercent(3) > grey)))
            {
                Motor.Start(bc, speed);
            }
            else
            {
                Motor.Start(b, speed);
                Motor.Start(c, 0);
            }
        }
        else
        {
            if (Primitive.ConvertToBoolean((Sensor.ReadPercent(3) > grey)))
            {
                Motor.Start(b, 0);
                Motor.Start(c, speed);
            }
            else
            {
                Motor.Start(bc, speed);
            }
        }
    }
}
