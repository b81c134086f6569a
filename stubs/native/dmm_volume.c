/* Stands in for dmm_volume.dll, the sound card mixer library that Module1 declares
   (dmm_RegVolume, dmm_SetVolume, dmm_GetVolume, dmm_SetMute, dmm_GetMute, dmm_SetSelect,
   dmm_GetSelect, dmm_IsSoundCard). Each channel's volume, mute and select are kept in memory
   for the life of the process, starting at 0 / off. Booleans are 4-byte BOOLs, as VB's
   Declare marshals Boolean. */

#define CHANNELS 64

static int volume[CHANNELS], mute[CHANNELS], select_[CHANNELS];

static int valid(int channel)
{
    return channel >= 0 && channel < CHANNELS;
}

/* The library's registration code: there is nothing to unlock here. */
void dmm_RegVolume(const char *code)
{
    (void)code;
}

/* Returns the volume set, 0 for a channel that does not exist. */
int dmm_SetVolume(int channel, int value)
{
    return valid(channel) ? (volume[channel] = value) : 0;
}

int dmm_GetVolume(int channel)
{
    return valid(channel) ? volume[channel] : 0;
}

/* The setters return TRUE when the channel exists. */
int dmm_SetMute(int channel, int value)
{
    return valid(channel) && ((mute[channel] = value != 0), 1);
}

int dmm_GetMute(int channel)
{
    return valid(channel) && mute[channel];
}

int dmm_SetSelect(int channel, int value)
{
    return valid(channel) && ((select_[channel] = value != 0), 1);
}

int dmm_GetSelect(int channel)
{
    return valid(channel) && select_[channel];
}

int dmm_IsSoundCard(void)
{
    return 1;
}
