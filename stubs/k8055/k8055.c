/* Stand-in for K8055D.dll (Velleman K8055 USB I/O board driver): one board held in memory.
   Outputs are wired back to the inputs, so reads answer what was written; counter n counts
   rising edges of digital channel n (1 or 2). */
static int opened = -1;
static int digital;          /* bits 0..7 = channels 1..8 */
static int analog[2];        /* 0..255 */
static int counter[2], debounce[2];

static void write_digital(int data)
{
    int n;
    for (n = 0; n < 2; n++)
        if (!(digital & (1 << n)) && (data & (1 << n))) counter[n]++;
    digital = data & 0xFF;
}

int OpenDevice(int address) { if (address < 0 || address > 3) return -1; opened = address; return address; }
void CloseDevice(void) { opened = -1; }
int ReadAnalogChannel(int channel) { return (channel == 1 || channel == 2) ? analog[channel - 1] : 0; }
void ReadAllAnalog(int *data1, int *data2) { *data1 = analog[0]; *data2 = analog[1]; }
void OutputAnalogChannel(int channel, int data) { if (channel == 1 || channel == 2) analog[channel - 1] = data & 0xFF; }
void OutputAllAnalog(int data1, int data2) { analog[0] = data1 & 0xFF; analog[1] = data2 & 0xFF; }
void ClearAnalogChannel(int channel) { OutputAnalogChannel(channel, 0); }
void SetAnalogChannel(int channel) { OutputAnalogChannel(channel, 255); }
void ClearAllAnalog(void) { OutputAllAnalog(0, 0); }
void SetAllAnalog(void) { OutputAllAnalog(255, 255); }
void WriteAllDigital(int data) { write_digital(data); }
void ClearDigitalChannel(int channel) { if (channel >= 1 && channel <= 8) write_digital(digital & ~(1 << (channel - 1))); }
void SetDigitalChannel(int channel) { if (channel >= 1 && channel <= 8) write_digital(digital | (1 << (channel - 1))); }
void ClearAllDigital(void) { write_digital(0); }
void SetAllDigital(void) { write_digital(0xFF); }
int ReadDigitalChannel(int channel) { return channel >= 1 && channel <= 8 && (digital & (1 << (channel - 1))) ? 1 : 0; }
int ReadAllDigital(void) { return digital; }
int ReadCounter(int nr) { return (nr == 1 || nr == 2) ? counter[nr - 1] : 0; }
void ResetCounter(int nr) { if (nr == 1 || nr == 2) counter[nr - 1] = 0; }
void SetCounterDebounceTime(int nr, int time) { if (nr == 1 || nr == 2) debounce[nr - 1] = time; }
